#!/usr/bin/env bash
# Installs what a new machine lacks (Debian packages), builds everything into bin/ and runs every test.
set -euo pipefail
cd "$(dirname "$0")"
export DEBIAN_FRONTEND=noninteractive MONO_IOMAP=all
SUDO=""; [ "$(id -u)" = 0 ] || SUDO=sudo
NEED="mono-complete libgdiplus xvfb libsqlite3-0 sqlite3 cups printer-driver-cups-pdf"
missing=$(for p in $NEED; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
if [ -n "$missing" ]; then
  $SUDO apt-get update -qq </dev/null
  $SUDO apt-get install -y -qq $missing </dev/null >/dev/null
fi
[ "${1:-}" = "--install-only" ] && exit 0

dotnet build Cheque.slnx -nologo -v q

RUNNER="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48"
XVFB_PID=""
if [ -z "${DISPLAY:-}" ]; then
  export DISPLAY=:97
  Xvfb $DISPLAY -screen 0 1280x1024x24 >/dev/null 2>&1 & XVFB_PID=$!
  trap '[ -n "$XVFB_PID" ] && kill $XVFB_PID' EXIT
  sleep 1
fi
status=0
for dll in tests/*/bin/Debug/*.Tests.dll; do
  log=$(mktemp)
  # The runner is copied beside the tests, so Application.StartupPath is the tests' own folder.
  cp -n "$RUNNER"/* "$(dirname "$dll")/"
  mono "$(dirname "$dll")/xunit.console.exe" "$dll" -noappdomain -nologo | tee "$log" || status=1
  grep -qE "Total: [1-9]" "$log" || { echo "no test ran in $dll"; status=1; }
  rm -f "$log"
done
exit $status
