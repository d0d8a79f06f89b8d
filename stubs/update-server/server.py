#!/usr/bin/env python3
# Stand-in for the update server behind http://updates.example/ and http://softvendor.example/ (CheckUpdate.exe, Cheque's Form1).
# Programs reach it through http_proxy=http://127.0.0.1:PORT, so requests arrive as absolute URLs; the host part is checked.
# Usage: python3 server.py PORT RELEASE_FOLDER VERSION NUMBER
#   /api/ChequeChap/ChequeChap3_CurrentVersion          -> "VERSION,NUMBER" (quoted, as JSON)
#   /api/ChequeChap/ChequeChap3_GetUpdateFiles?serialNumber=...  -> a zip of every file under RELEASE_FOLDER
import io, os, sys, zipfile
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer
from urllib.parse import urlsplit

port, release, version, number = int(sys.argv[1]), sys.argv[2], sys.argv[3], sys.argv[4]
HOSTS = ("updates.example", "softvendor.example")


def release_zip():
    buf = io.BytesIO()
    with zipfile.ZipFile(buf, "w", zipfile.ZIP_DEFLATED) as z:
        for root, _, files in os.walk(release):
            for f in files:
                full = os.path.join(root, f)
                z.write(full, os.path.relpath(full, release))
    return buf.getvalue()


class Handler(BaseHTTPRequestHandler):
    def do_GET(self):
        url = urlsplit(self.path)
        host = url.hostname or self.headers.get("Host", "").split(":")[0]
        if host not in HOSTS:
            return self.send_error(404)
        if url.path == "/api/ChequeChap/ChequeChap3_CurrentVersion":
            body, kind = ('"%s,%s"' % (version, number)).encode(), "application/json"
        elif url.path == "/api/ChequeChap/ChequeChap3_GetUpdateFiles":
            body, kind = release_zip(), "application/zip"
        else:
            return self.send_error(404)
        self.send_response(200)
        self.send_header("Content-Type", kind)
        self.send_header("Content-Length", str(len(body)))
        self.end_headers()
        self.wfile.write(body)


ThreadingHTTPServer(("127.0.0.1", port), Handler).serve_forever()
