#!/usr/bin/env bash
# Installs what a new machine lacks (Debian packages), builds everything into bin/ and runs every test.
set -euo pipefail
cd "$(dirname "$0")"
export DEBIAN_FRONTEND=noninteractive MONO_IOMAP=all
SUDO=""; [ "$(id -u)" = 0 ] || SUDO=sudo
NEED="mono-complete libgdiplus xvfb libsqlite3-0 sqlite3 cups printer-driver-cups-pdf openssl"
missing=$(for p in $NEED; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
if [ -n "$missing" ]; then
  $SUDO apt-get update -qq </dev/null
  $SUDO apt-get install -y -qq $missing </dev/null >/dev/null
fi
[ "${1:-}" = "--install-only" ] && exit 0

dotnet build Cheque.slnx -nologo -v q

RUNNER="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48"
XVFB_PID=""
# -noreset: else Xvfb resets when one test run's last window closes and refuses the next run's first one.
if [ -z "${DISPLAY:-}" ]; then
  export DISPLAY=:97
  Xvfb $DISPLAY -screen 0 1280x1024x24 -noreset >/dev/null 2>&1 & XVFB_PID=$!
  trap '[ -n "$XVFB_PID" ] && kill $XVFB_PID' EXIT
  sleep 1
fi
# The tests that print go to the printer stand-in (a CUPS PDF queue).
bash stubs/printer/start.sh
status=0
for dll in tests/*/bin/Debug/*.Tests.dll; do
  log=$(mktemp)
  # The runner is copied beside the tests, so Application.StartupPath is the tests' own folder.
  cp -n "$RUNNER"/* "$(dirname "$dll")/"
  mono "$(dirname "$dll")/xunit.console.exe" "$dll" -noappdomain -nologo > "$log" 2>&1 &
  pid=$!
  # Mono's WinForms may hang at exit, in a finalizer, after the summary: the summary decides, and the runner is
  # stopped 30 s after it has printed one.
  for i in $(seq 1800); do
    kill -0 $pid 2>/dev/null || break
    if grep -q "Total:" "$log"; then
      for j in $(seq 30); do kill -0 $pid 2>/dev/null || break; sleep 1; done
      kill $pid 2>/dev/null || true; break
    fi
    sleep 1
  done
  wait $pid 2>/dev/null || true
  cat "$log"
  grep -qE "Total: [1-9][0-9]*, Errors: 0, Failed: 0" "$log" || { echo "FAILED or no test ran: $dll"; status=1; }
  rm -f "$log"
done
exit $status
