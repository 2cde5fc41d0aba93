#!/usr/bin/env python3
"""Stand-in for the vendor's download site that the parts' CheckVersion reads
(http://<vendor host>/downloads/NETStandardVersion.txt): serves the files under files/ here,
for any host name, on 127.0.0.45:80. 404 for anything else."""
import http.server, os

ROOT = os.path.join(os.path.dirname(os.path.abspath(__file__)), "files")

class Handler(http.server.BaseHTTPRequestHandler):
    def do_GET(self):
        path = os.path.normpath(os.path.join(ROOT, self.path.split("?")[0].lstrip("/")))
        if not path.startswith(ROOT + os.sep) or not os.path.isfile(path):
            self.send_error(404)
            return
        with open(path, "rb") as f:
            body = f.read()
        self.send_response(200)
        self.send_header("Content-Type", "text/plain")
        self.send_header("Content-Length", str(len(body)))
        self.end_headers()
        self.wfile.write(body)

    def log_message(self, *args):
        pass

http.server.ThreadingHTTPServer(("127.0.0.45", 80), Handler).serve_forever()
