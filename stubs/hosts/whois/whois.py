#!/usr/bin/env python3
"""Stand-in for the whois servers (RFC 3912, TCP 43 on 127.0.0.1) and the registrar's web whois page
(HTTP on 127.0.0.43:80) that DNS WhoIs Plus (005) asks. Both answer from records.txt: each record is
a "[key]" line (a domain name or an address, any case) followed by its text. The web page puts the
record between <pre> and </pre>, for /whois/registry-data.jsp?domain=KEY and /whois/results.jsp?ip=KEY."""
import html, os, socketserver, sys, threading, urllib.parse
from http.server import BaseHTTPRequestHandler, HTTPServer

DATA = os.path.join(os.path.dirname(os.path.abspath(__file__)), 'records.txt')

def lookup(query):
    """The record of a query, read afresh from the data file, or None."""
    records, key = {}, None
    with open(DATA, encoding='utf-8') as f:
        for line in f:
            line = line.rstrip('\n')
            if line.startswith('[') and line.endswith(']'):
                key = line[1:-1].strip().lower()
                records[key] = []
            elif key is not None:
                records[key].append(line)
    lines = records.get(query.strip().lower())
    return None if lines is None else '\r\n'.join(lines).strip() + '\r\n'

class Whois(socketserver.StreamRequestHandler):
    def handle(self):
        query = self.rfile.readline(1024).decode('utf-8', 'replace').strip()
        record = lookup(query)
        self.wfile.write((record or 'No match for "%s".\r\n' % query).encode('utf-8'))

class Web(BaseHTTPRequestHandler):
    def do_GET(self):
        url = urllib.parse.urlsplit(self.path)
        args = urllib.parse.parse_qs(url.query)
        page = {'/whois/registry-data.jsp': 'domain', '/whois/results.jsp': 'ip'}.get(url.path)
        if page is None or page not in args:
            self.send_error(404)
            return
        query = args[page][0]
        record = lookup(query)
        body = '<html><body>\n<h1>WHOIS %s</h1>\n' % html.escape(query)
        body += '<pre>\n%s</pre>\n' % html.escape(record.replace('\r\n', '\n')) if record else '<p>No match.</p>\n'
        body = (body + '</body></html>\n').encode('utf-8')
        self.send_response(200)
        self.send_header('Content-Type', 'text/html; charset=utf-8')
        self.send_header('Content-Length', str(len(body)))
        self.end_headers()
        self.wfile.write(body)

    def log_message(self, *args):
        pass

class Server(socketserver.ThreadingTCPServer):
    allow_reuse_address = True
    daemon_threads = True

if __name__ == '__main__':
    whois = Server(('127.0.0.1', 43), Whois)
    web = HTTPServer(('127.0.0.43', 80), Web)
    web.daemon_threads = True
    threading.Thread(target=web.serve_forever, daemon=True).start()
    whois.serve_forever()
