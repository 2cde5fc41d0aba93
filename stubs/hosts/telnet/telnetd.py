#!/usr/bin/python3
# Stand-in for a Cisco router's telnet service, on 127.0.0.1:23 and [::1]:23: asks for a username and a
# password (checked against the file "logins" here), then takes commands at its prompt. "ping <host>"
# runs five real echoes (the system's ping) and answers in Cisco's form ("!" or "." per echo, then the
# success rate and round-trip min/avg/max in whole milliseconds); "exit"/"quit"/"logout" ends the session.
import os, re, socket, subprocess, sys, threading

HERE = os.path.dirname(os.path.abspath(__file__))
NAME = socket.gethostname().split('.')[0]


def logins():
    with open(os.path.join(HERE, 'logins')) as f:
        return dict(l.split(None, 1) for l in (x.strip() for x in f) if l and not l.startswith('#'))


class Session:
    def __init__(self, conn):
        self.conn, self.buf = conn, b''

    def send(self, text):
        self.conn.sendall(text.encode('latin-1'))

    def line(self):
        """The next line the client typed (CR, LF or CR LF ends it; telnet commands are dropped)."""
        while True:
            m = re.search(rb'\r\n|\r\0|\r|\n', self.buf)
            if m:
                text, self.buf = self.buf[:m.start()], self.buf[m.end():]
                text = re.sub(rb'\xff[\xfb-\xfe].|\xff[\xf0-\xfa]', b'', text)
                return text.decode('latin-1').strip()
            data = self.conn.recv(4096)
            if not data:
                raise EOFError
            self.buf += data

    def ping(self, host):
        try:
            family, _, _, _, addr = socket.getaddrinfo(host, None, 0, socket.SOCK_RAW)[0]
        except socket.gaierror:
            self.send('% Unrecognized host or address, or protocol not running.\r\n\r\n')
            return
        ip = addr[0]
        self.send('Type escape sequence to abort.\r\nSending 5, 100-byte ICMP Echos to %s, timeout is 2 seconds:\r\n' % ip)
        times = []
        for _ in range(5):
            out = subprocess.run(['ping', '-6' if family == socket.AF_INET6 else '-4', '-n', '-c', '1', '-W', '2', '-s', '72', ip],
                                 capture_output=True, text=True).stdout
            m = re.search(r'time[=<]([\d.]+) ms', out)
            if m:
                times.append(max(1, round(float(m.group(1)))))
            self.send('!' if m else '.')
        text = '\r\nSuccess rate is %d percent (%d/5)' % (len(times) * 20, len(times))
        if times:
            text += ', round-trip min/avg/max = %d/%d/%d ms' % (min(times), sum(times) // len(times), max(times))
        self.send(text + '\r\n')

    def run(self):
        self.send('\r\nUser Access Verification\r\n\r\n')
        for _ in range(3):
            self.send('Username: ')
            user = self.line()
            self.send('Password: ')
            password = self.line()
            if user and logins().get(user) == password:
                break
            self.send('% Login invalid\r\n\r\n')
        else:
            return
        while True:
            self.send('\r\n%s>' % NAME)
            words = self.line().split()
            if not words:
                continue
            if words[0].lower() in ('exit', 'quit', 'logout'):
                return
            if words[0].lower() == 'ping' and len(words) == 2:
                self.ping(words[1])
            else:
                self.send('% Unknown command or computer name, or unable to find computer address\r\n')


def handle(conn):
    with conn:
        try:
            Session(conn).run()
        except (EOFError, OSError):
            pass


def listen(family, host):
    server = socket.socket(family, socket.SOCK_STREAM)
    server.setsockopt(socket.SOL_SOCKET, socket.SO_REUSEADDR, 1)
    server.bind((host, 23))
    server.listen(8)
    while True:
        conn, _ = server.accept()
        threading.Thread(target=handle, args=(conn,), daemon=True).start()


if __name__ == '__main__':
    threading.Thread(target=listen, args=(socket.AF_INET6, '::1'), daemon=True).start()
    listen(socket.AF_INET, '127.0.0.1')
