"""Stand-in for the external-address page that 024 (WinIPCFG Plus) reads, http://www.ipcheck.example/ip.asp:
answers "<caller's address>~~~<its reverse name>", the address the request came from and the name the
resolver gives it (the address itself when it has none). Serves on 127.0.0.46:80."""
import socket
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer


class Page(BaseHTTPRequestHandler):
    def do_GET(self):
        if self.path.split("?")[0].lower() != "/ip.asp":
            self.send_error(404)
            return
        ip = self.client_address[0]
        try:
            name = socket.gethostbyaddr(ip)[0]
        except OSError:
            name = ip
        body = f"{ip}~~~{name}".encode()
        self.send_response(200)
        self.send_header("Content-Type", "text/html")
        self.send_header("Content-Length", str(len(body)))
        self.end_headers()
        self.wfile.write(body)

    def log_message(self, *args):
        pass


ThreadingHTTPServer(("127.0.0.46", 80), Page).serve_forever()
