#!/usr/bin/env python3
"""Stand-in for the geo-location servers that 001 VisualTraceRoute asks (127.0.0.47:80, host names
geo.garlavo.com and www.garlavo.com): answers an address's "City|State|Country|ISP|lat|lon" from
locations.txt here (and the updates posted to it), or "NOT FOUND".
  /geolocate.aspx?IPADDRESS=<address as one number>   the suite maker's own server
  /downloads/geolocation.txt                          the URL template of the second server
  /geoip.aspx?IP=<dotted address>                     that second server
  /geoupdate2.aspx?IPADDRESS=<number>&CITY=..&STATE=..&COUNTRY=..&ISP=..&LATITUDE=..&LONGITUDE=..
                                                      a location found elsewhere, kept from then on
Updates are kept in /tmp/garlavo-geo/updates.txt (a later line wins)."""
import http.server, os, urllib.parse

HERE = os.path.dirname(os.path.abspath(__file__))
UPDATES = "/tmp/garlavo-geo/updates.txt"

def locations():
    found = {}
    for path in (os.path.join(HERE, "locations.txt"), UPDATES):
        if os.path.exists(path):
            for line in open(path, encoding="utf-8"):
                f = line.rstrip("\n").split("|")
                if len(f) == 7 and not line.startswith("#"):
                    found[f[0]] = "|".join(f[1:])
    return found

def dotted(number):
    n = int(number)
    return ".".join(str((n >> s) & 255) for s in (24, 16, 8, 0))

class Handler(http.server.BaseHTTPRequestHandler):
    def do_GET(self):
        url = urllib.parse.urlsplit(self.path)
        q = {k.upper(): v[0] for k, v in urllib.parse.parse_qs(url.query).items()}
        page = url.path.lower()
        try:
            if page == "/geolocate.aspx":
                body = locations().get(dotted(q["IPADDRESS"]), "NOT FOUND")
            elif page == "/geoip.aspx":
                body = locations().get(q["IP"], "NOT FOUND")
            elif page == "/downloads/geolocation.txt":
                body = "http://geo.garlavo.com/geoip.aspx?IP=ZZIPADDRESSZZ"
            elif page == "/geoupdate2.aspx":
                fields = [dotted(q["IPADDRESS"])] + [q.get(k, "").replace("|", " ") for k in ("CITY", "STATE", "COUNTRY", "ISP", "LATITUDE", "LONGITUDE")]
                os.makedirs(os.path.dirname(UPDATES), exist_ok=True)
                with open(UPDATES, "a", encoding="utf-8") as f:
                    f.write("|".join(fields) + "\n")
                body = "OK"
            else:
                self.send_error(404)
                return
        except (KeyError, ValueError):
            self.send_error(400)
            return
        data = body.encode("utf-8")
        self.send_response(200)
        self.send_header("Content-Type", "text/plain")
        self.send_header("Content-Length", str(len(data)))
        self.end_headers()
        self.wfile.write(data)

    do_POST = do_GET

    def log_message(self, *args):
        pass

http.server.ThreadingHTTPServer(("127.0.0.47", 80), Handler).serve_forever()
