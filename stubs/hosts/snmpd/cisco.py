#!/usr/bin/python3
# Stand-in for the Cisco objects of the stand-in router: an snmpd "pass" script for .1.3.6.1.4.1.9
# (pass: snmpd 5.9 forwards sets that create rows only to pass) and, as "cisco.py persist", a
# "pass_persist" one for the CPU objects (snmpd keeps a pass script's answers for a while; these
# change each reading), whose requests go to "cisco.py serve", which keeps the state and answers
# from this machine's real state:
#   CPU (OLD-CISCO-CPU) .2.1.56.0 busy % since the last reading (/proc/stat), .57.0 / .58.0 the
#   1- and 5-minute load (/proc/loadavg) as % of the CPUs;
#   ping table (CISCO-PING-MIB, .9.16.1.1.1.<col>.<serial>): rows made with RowStatus, and set
#   active run real ICMP echoes to the address, filling sent/received/min/avg/max/completed;
#   NetFlow (CISCO-NETFLOW-MIB, .9.387): per-interface enable for each real interface, export
#   version, export destination table; keeps what is set.
import os, socket, struct, sys, threading, time

BASE = (1, 3, 6, 1, 4, 1, 9)
CPU = BASE + (2, 1)
PING = BASE + (9, 16, 1, 1, 1)
NF = BASE + (9, 387, 1)
NF_DEST = NF + (2, 3, 1, 4)
lock = threading.Lock()
rows = {}        # ping serial -> {column: (type, value)}
netflow = {}     # oid -> (type, value)
prev_stat = None


def stat():
    with open('/proc/stat') as f:
        v = [int(x) for x in f.readline().split()[1:]]
    return v[3] + v[4], sum(v)


def busy():
    """Busy % of the CPUs since the previous reading (at least half a second back)."""
    global prev_stat
    if prev_stat is None or time.monotonic() - prev_stat[2] < 0.5:
        first = prev_stat is None
        if first:
            prev_stat = stat() + (time.monotonic(), 0)
            time.sleep(0.5)
        else:
            return prev_stat[3]
    idle, total = stat()
    d_idle, d_total = idle - prev_stat[0], total - prev_stat[1]
    value = 0 if d_total <= 0 else round(100 * (d_total - d_idle) / d_total)
    prev_stat = (idle, total, time.monotonic(), value)
    return value


def load(i):
    with open('/proc/loadavg') as f:
        return min(100, round(float(f.read().split()[i]) * 100 / (os.cpu_count() or 1)))


def add_interfaces():
    """A NetFlow enable entry for each real interface, also for those made after the start."""
    for name in os.listdir('/sys/class/net'):
        try:
            with open('/sys/class/net/%s/ifindex' % name) as f:
                netflow.setdefault(NF + (1, 1, 1, 1, int(f.read())), ('integer', '0'))
        except OSError:
            pass   # gone since the listing


def init_netflow():
    add_interfaces()
    netflow[NF + (2, 1, 1, 1, 0)] = ('gauge', '9')   # export version
    netflow[NF + (2, 2, 0)] = ('gauge', '2')         # export destinations allowed


def snapshot():
    """All objects as {oid: (type, value)}; CPU values are read on demand."""
    objs = {CPU + (56, 0): None, CPU + (57, 0): None, CPU + (58, 0): None}
    for serial, cols in rows.items():
        for col, tv in cols.items():
            objs[PING + (col, serial)] = tv
    objs.update(netflow)
    return objs


def value_of(oid, tv):
    if tv is None:
        return ('integer', str(busy() if oid[-2] == 56 else load(0 if oid[-2] == 57 else 1)))
    return tv


def parse_set(text):
    kind, _, val = text.partition(' ')
    val = val.strip()
    if val.startswith('"') and val.endswith('"'):
        val = val[1:-1]
    if kind == 'octet':
        return kind, bytes(int(b, 16) for b in val.split())
    if kind == 'string':
        return kind, val.encode('latin-1')
    return kind, val


def icmp_checksum(data):
    if len(data) % 2:
        data += b'\0'
    s = sum(struct.unpack('!%dH' % (len(data) // 2), data))
    s = (s >> 16) + (s & 0xffff)
    return ~(s + (s >> 16)) & 0xffff


def run_ping(serial):
    cols = rows[serial]
    addr = socket.inet_ntoa(cols[3][1]) if len(cols[3][1]) == 4 else None
    count, size = int(cols[4][1]), int(cols[5][1])
    timeout, delay = int(cols[6][1]) / 1000, int(cols[7][1]) / 1000
    rtts, sent = [], 0
    ident = (os.getpid() + serial) & 0xffff
    try:
        sock = socket.socket(socket.AF_INET, socket.SOCK_RAW, socket.IPPROTO_ICMP)
    except OSError:
        sock = None
    for seq in range(count):
        if sock is None or addr is None:
            break
        payload = b'\x55' * max(0, size - 8)
        packet = struct.pack('!BBHHH', 8, 0, 0, ident, seq) + payload
        packet = struct.pack('!BBHHH', 8, 0, icmp_checksum(packet), ident, seq) + payload
        start = time.monotonic()
        sock.sendto(packet, (addr, 0))
        sent += 1
        with lock:
            cols[9] = ('counter', str(sent))
        while True:
            left = timeout - (time.monotonic() - start)
            if left <= 0:
                break
            sock.settimeout(left)
            try:
                data = sock.recv(65535)
            except OSError:
                break
            icmp = data[(data[0] & 15) * 4:]
            if icmp[0] == 0 and struct.unpack('!HH', icmp[4:8]) == (ident, seq):
                rtts.append(max(1, round((time.monotonic() - start) * 1000)))
                break
        time.sleep(delay)
    with lock:
        cols[10] = ('counter', str(len(rtts)))
        if rtts:
            cols[11] = ('integer', str(min(rtts)))
            cols[12] = ('integer', str(sum(rtts) // len(rtts)))
            cols[13] = ('integer', str(max(rtts)))
        cols[14] = ('integer', '1')


def new_row():
    row = {2: ('integer', '1'), 3: ('octet', b''), 4: ('integer', '5'), 5: ('integer', '100'),
           6: ('integer', '2000'), 7: ('integer', '0'), 8: ('integer', '2'), 9: ('counter', '0'),
           10: ('counter', '0'), 14: ('integer', '2'), 15: ('string', b''), 16: ('integer', '3'),
           17: ('string', b'')}
    return row


def set_ping(col, serial, kind, val):
    row = rows.get(serial)
    if col == 16:
        status = int(val)
        if status == 6:
            rows.pop(serial, None)
        elif status == 5 and row is None:
            rows[serial] = new_row()
        elif status == 1 and row is not None and row[3][1]:
            row[16] = ('integer', '1')
            for c in (11, 12, 13):
                row.pop(c, None)
            row[9], row[10], row[14] = ('counter', '0'), ('counter', '0'), ('integer', '2')
            threading.Thread(target=run_ping, args=(serial,), daemon=True).start()
        elif status == 2 and row is not None:
            row[16] = ('integer', '2')
        else:
            return 'inconsistent-value'
        return 'DONE'
    if row is None or col not in (2, 3, 4, 5, 6, 7, 8, 15, 17):
        return 'not-writable'
    row[col] = (kind if col in (3, 15, 17) else 'integer', val)
    if col == 3 and row[16][1] == '3':
        row[16] = ('integer', '2')
    return 'DONE'


def set_netflow(oid, kind, val):
    if oid[:len(NF_DEST)] == NF_DEST:
        status = int(val)
        dests = [o for o in netflow if o[:len(NF_DEST)] == NF_DEST]
        if status == 6:
            netflow.pop(oid, None)
        elif status in (4, 5) and oid not in netflow and len(dests) < int(netflow[NF + (2, 2, 0)][1]):
            netflow[oid] = ('integer', '1' if status == 4 else '2')
        elif status in (1, 2) and oid in netflow:
            netflow[oid] = ('integer', str(status))
        else:
            return 'inconsistent-value'
        return 'DONE'
    if oid not in netflow or oid == NF + (2, 2, 0):
        return 'not-writable'
    netflow[oid] = (netflow[oid][0], val)
    return 'DONE'


def handle_set(oid, text):
    kind, val = parse_set(text)
    with lock:
        if oid[:len(PING)] == PING and len(oid) == len(PING) + 2:
            return set_ping(oid[-2], oid[-1], kind, val)
        if oid[:len(NF)] == NF:
            return set_netflow(oid, kind, val)
    return 'not-writable'


def reply(oid, tv):
    kind, val = value_of(oid, tv)
    if isinstance(val, bytes):
        val = ' '.join('%02X' % b for b in val) if kind == 'octet' else val.decode('latin-1')
    return '.%s\n%s\n%s' % ('.'.join(map(str, oid)), kind, val)


def answer(cmd, oid, text):
    with lock:
        add_interfaces()
    if cmd == 'set':
        return handle_set(oid, text)
    with lock:
        objs = snapshot()
    if cmd == 'get':
        found = oid if oid in objs else None
    else:
        found = next((o for o in sorted(objs) if o > oid), None)
    return reply(found, objs[found]) if found else ''


def serve(path):
    """Holds the objects' state and answers the pass requests that come over a Unix socket."""
    init_netflow()
    if os.path.exists(path):
        os.remove(path)
    server = socket.socket(socket.AF_UNIX, socket.SOCK_STREAM)
    server.bind(path)
    server.listen(8)
    while True:
        conn, _ = server.accept()
        with conn:
            cmd, oid, text = conn.makefile().read().split('\n')[:3]
            oid = tuple(int(x) for x in oid.strip('.').split('.') if x)
            conn.sendall(answer(cmd, oid, text).encode('latin-1'))


def ask(sock_path, cmd, oid, text=''):
    """The server's answer to one request (get, getnext or set)."""
    conn = socket.socket(socket.AF_UNIX, socket.SOCK_STREAM)
    conn.connect(sock_path)
    conn.sendall(('%s\n%s\n%s' % (cmd, oid, text)).encode('latin-1'))
    conn.shutdown(socket.SHUT_WR)
    return conn.makefile(encoding='latin-1').read()


def persist(sock_path):
    """snmpd "pass_persist" for the CPU objects: PING, then get/getnext/set with their OID lines."""
    for line in sys.stdin:
        cmd = line.strip()
        if cmd == 'PING':
            out = 'PONG'
        elif cmd in ('get', 'getnext', 'set'):
            oid = sys.stdin.readline().strip()
            out = ask(sock_path, cmd, oid, sys.stdin.readline().strip() if cmd == 'set' else '')
            if cmd != 'set' and not out.startswith('.%s.' % '.'.join(map(str, CPU))):
                out = 'NONE'
        else:
            break
        print(out, flush=True)


def main():
    """snmpd "pass": -g OID, -n OID or -s OID TYPE VALUE, handed to the server; "serve" runs it;
    "persist" answers as snmpd's "pass_persist"."""
    sock_path = os.path.join(os.environ.get('GARLAVO_SNMPD_RUN', '/tmp/garlavo-snmpd'), 'cisco.sock')
    if sys.argv[1] == 'serve':
        serve(sock_path)
    if sys.argv[1] == 'persist':
        return persist(sock_path)
    cmd = {'-g': 'get', '-n': 'getnext', '-s': 'set'}[sys.argv[1]]
    out = ask(sock_path, cmd, sys.argv[2], ' '.join(sys.argv[3:]))
    if out:
        print(out)


if __name__ == '__main__':
    main()
