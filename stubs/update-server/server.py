#!/usr/bin/env python3
# Stand-in for the update server behind https://updates.example/ and https://softvendor.example/ (CheckUpdate.exe, Cheque's Form1).
# Programs reach it through http_proxy=http://127.0.0.1:PORT: an https URL arrives as CONNECT host:443, a plain one as an
# absolute URL; the host is checked.
# Usage: python3 server.py PORT RELEASE_FOLDER VERSION NUMBER [TLS_PEM]
#   TLS_PEM (cert + key for both hosts) enables "CONNECT host:443" for the https:// URLs: the tunnel is answered here, as that host.
#   /api/ChequeChap/ChequeChap3_CurrentVersion          -> "VERSION,NUMBER" (quoted, as JSON)
#   /api/ChequeChap/ChequeChap3_GetUpdateFiles?serialNumber=...  -> a zip of every file under RELEASE_FOLDER
import io, os, ssl, sys, zipfile
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer
from urllib.parse import urlsplit

port, release, version, number = int(sys.argv[1]), sys.argv[2], sys.argv[3], sys.argv[4]
HOSTS = ("updates.example", "softvendor.example")
tls = None
if len(sys.argv) > 5:
    tls = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
    tls.load_cert_chain(sys.argv[5])


def release_zip():
    buf = io.BytesIO()
    with zipfile.ZipFile(buf, "w", zipfile.ZIP_DEFLATED) as z:
        for root, _, files in os.walk(release):
            for f in files:
                full = os.path.join(root, f)
                z.write(full, os.path.relpath(full, release))
    return buf.getvalue()


class Handler(BaseHTTPRequestHandler):
    def do_CONNECT(self):
        host, _, port = self.path.rpartition(":")
        if tls is None or host not in HOSTS or port != "443":
            return self.send_error(404)
        self.send_response(200)
        self.end_headers()
        # Carry on in the same handler loop with the next request(s) read through TLS.
        self.request = self.connection = tls.wrap_socket(self.connection, server_side=True)
        self.rfile, self.wfile = self.connection.makefile("rb"), self.connection.makefile("wb")
        self.close_connection = False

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
