#!/usr/bin/env python3
# Stand-in for the genset controller (the device NorleNix talks to). It holds 65536 holding
# registers and the flash bytes, seeded from a JSON state file ({"registers": {"217": 715}}), and
# answers the frames the program sends (function 3 read, 5 coil write, 6 register write, 9 flash
# erase, 10 flash write) on three links:
#   serial: a pseudo-terminal in raw mode, linked as --serial (default /dev/ttyUSB0), Modbus RTU;
#   USB:    127.0.0.1:--usb-port (default 5021); each HID report of the USB_HID stand-in is one
#           message, a 2-byte big-endian length then the report bytes (an RTU frame whose address
#           byte is a sequence number, echoed back); the reply comes back the same way;
#   TCP:    Modbus TCP on 127.0.0.1:--tcp-port (default 502).
# One line is printed per request. With --dump FILE the changed registers, the coils and the
# written flash are written as JSON after every write and at exit. SIGTERM/SIGINT stop it.
import argparse, json, os, select, signal, socket, struct, sys, tty

CODE_BASE = 20000          # function 10 below flash: byte address into the code table registers
FLASH_BLOCK = 2048


def crc16(data):
    # Common.Calc_CRC: Modbus CRC-16, start FFFF, reflected polynomial A001.
    crc = 0xFFFF
    for b in data:
        crc ^= b
        for _ in range(8):
            crc = (crc >> 1) ^ 0xA001 if crc & 1 else crc >> 1
    return crc


def with_crc(frame):
    return frame + struct.pack('<H', crc16(frame))


class Device:
    def __init__(self, state_file, dump_file):
        with open(state_file, encoding='utf-8') as f:
            state = json.load(f)
        self.regs = [0] * 65536
        for k, v in state.get('registers', {}).items():
            self.regs[int(k)] = int(v) & 0xFFFF
        self.seed = list(self.regs)
        self.coils = {}
        self.flash = {}
        self.dump_file = dump_file

    def dump(self):
        if not self.dump_file:
            return
        runs, start, prev = {}, None, None
        for a in sorted(self.flash):
            if prev is None or a != prev + 1:
                start = a
                runs[start] = ''
            runs[start] += '%02X' % self.flash[a]
            prev = a
        out = {'registers': {str(i): v for i, v in enumerate(self.regs) if v != self.seed[i]},
               'coils': {str(k): v for k, v in sorted(self.coils.items())},
               'flash': {str(k): v for k, v in runs.items()}}
        with open(self.dump_file + '.tmp', 'w') as f:
            json.dump(out, f, indent=1)
        os.replace(self.dump_file + '.tmp', self.dump_file)

    def pdu(self, link, fn, body):
        """Handles one request PDU (function code and the bytes after it, no address, no CRC).
        Returns the reply bytes after the function code."""
        if fn == 3:
            addr, n = struct.unpack('>HH', body[:4])
            vals = [self.regs[(addr + i) & 0xFFFF] for i in range(n)]
            log(link, 'read %d+%d' % (addr, n))
            return bytes([2 * n]) + struct.pack('>%dH' % n, *vals)
        if fn == 5:
            addr, val = struct.unpack('>HH', body[:4])
            self.coils[addr] = val
            log(link, 'coil %d = %04X  coils %s' % (addr, val, self.coils))
            self.dump()
            return body[:4]
        if fn == 6:
            addr, val = struct.unpack('>HH', body[:4])
            self.regs[addr] = val
            log(link, 'write %d = %d' % (addr, val))
            self.dump()
            return body[:4]
        if fn == 9:
            addr, op = struct.unpack('>IH', body[:6])
            if op in (0, 1):
                base = addr - addr % FLASH_BLOCK
                for a in range(base, base + FLASH_BLOCK):
                    self.flash.pop(a, None)
                log(link, 'flash erase %d (%08X) step %d' % (base, base, op))
            else:
                log(link, 'flash %d (%08X) end %d' % (addr, addr, op))
            self.dump()
            return body[:6]
        if fn == 10:
            addr, n = struct.unpack('>IB', body[:5])
            data = body[5:5 + n]
            if addr < 0x08000000:
                # Code table (RWWords.WriteUcode): byte offset from 20000, high byte first.
                for i, b in enumerate(data):
                    off = addr - CODE_BASE + i
                    r = CODE_BASE + off // 2
                    self.regs[r] = (self.regs[r] & 0x00FF) | (b << 8) if off % 2 == 0 else (self.regs[r] & 0xFF00) | b
            else:
                for i, b in enumerate(data):
                    self.flash[addr + i] = b
            log(link, 'flash write %d (%08X) %d bytes' % (addr, addr, n))
            self.dump()
            return body[:5]
        log(link, 'function %d not supported' % fn)
        return None

    def rtu(self, link, frame):
        """One whole RTU frame in, the RTU reply out (None for a bad CRC)."""
        if len(frame) < 4 or crc16(frame[:-2]) != struct.unpack('<H', frame[-2:])[0]:
            log(link, 'bad frame ' + frame.hex())
            return None
        reply = self.pdu(link, frame[1], frame[2:-2])
        if reply is None:
            return with_crc(bytes([frame[0], frame[1] | 0x80, 1]))
        return with_crc(bytes(frame[:2]) + reply)


def rtu_length(buf):
    """Length of the RTU request at the start of buf, 0 if more bytes are needed, -1 if unknown."""
    if len(buf) < 2:
        return 0
    fn = buf[1]
    if fn in (3, 5, 6):
        n = 8
    elif fn == 9:
        n = 10
    elif fn == 10:
        if len(buf) < 7:
            return 0
        n = 9 + buf[6]
    else:
        return -1
    return n if len(buf) >= n else 0


def log(link, text):
    print('%-6s %s' % (link, text), flush=True)


def recv_exact(sock, n):
    data = b''
    while len(data) < n:
        part = sock.recv(n - len(data))
        if not part:
            raise ConnectionError
        data += part
    return data


def listener(port):
    s = socket.socket()
    s.setsockopt(socket.SOL_SOCKET, socket.SO_REUSEADDR, 1)
    s.bind(('127.0.0.1', port))
    s.listen(4)
    return s


def main():
    ap = argparse.ArgumentParser(description='genset controller simulator')
    ap.add_argument('state', help='JSON state file')
    ap.add_argument('--serial', default='/dev/ttyUSB0', help='serial port name to link the pty as')
    ap.add_argument('--usb-port', type=int, default=5021)
    ap.add_argument('--tcp-port', type=int, default=502)
    ap.add_argument('--dump', help='write the changed state here as JSON')
    args = ap.parse_args()
    dev = Device(args.state, args.dump)

    def stop(signum, frame):
        raise SystemExit(0)
    signal.signal(signal.SIGTERM, stop)
    signal.signal(signal.SIGINT, stop)

    master, slave = os.openpty()
    tty.setraw(master)
    tty.setraw(slave)      # the slave stays open here too, so the master never reads EIO
    if os.path.lexists(args.serial):
        os.remove(args.serial)
    os.symlink(os.ttyname(slave), args.serial)
    usb, tcp = listener(args.usb_port), listener(args.tcp_port)
    clients = {}           # socket -> 'usb' or 'tcp'
    serial_buf = b''
    log('start', 'serial %s -> %s, usb 127.0.0.1:%d, tcp 127.0.0.1:%d'
        % (args.serial, os.ttyname(slave), args.usb_port, args.tcp_port))
    try:
        while True:
            ready, _, _ = select.select([master, usb, tcp] + list(clients), [], [], 0.5)
            if not ready and serial_buf:
                log('serial', 'dropped partial frame ' + serial_buf.hex())
                serial_buf = b''
            for r in ready:
                if r is master:
                    serial_buf += os.read(master, 4096)
                    while True:
                        n = rtu_length(serial_buf)
                        if n < 0:
                            log('serial', 'dropped ' + serial_buf.hex())
                            serial_buf = b''
                        if n <= 0:
                            break
                        reply = dev.rtu('serial', serial_buf[:n])
                        serial_buf = serial_buf[n:]
                        if reply:
                            os.write(master, reply)
                elif r in (usb, tcp):
                    conn, _ = r.accept()
                    conn.setsockopt(socket.IPPROTO_TCP, socket.TCP_NODELAY, 1)
                    clients[conn] = 'usb' if r is usb else 'tcp'
                    log(clients[conn], 'connected')
                else:
                    link = clients[r]
                    try:
                        if link == 'usb':
                            report = recv_exact(r, struct.unpack('>H', recv_exact(r, 2))[0])
                            reply = dev.rtu('usb', report)
                            if reply:
                                r.sendall(struct.pack('>H', len(reply)) + reply)
                        else:
                            tid, proto, length = struct.unpack('>HHH', recv_exact(r, 6))
                            adu = recv_exact(r, length)       # unit id, function, data
                            reply = dev.pdu('tcp', adu[1], adu[2:])
                            pdu = bytes([adu[1]]) + reply if reply is not None else bytes([adu[1] | 0x80, 1])
                            r.sendall(struct.pack('>HHHB', tid, 0, len(pdu) + 1, adu[0]) + pdu)
                    except (ConnectionError, OSError):
                        log(link, 'disconnected')
                        del clients[r]
                        r.close()
    finally:
        dev.dump()
        if os.path.islink(args.serial):
            os.remove(args.serial)
        log('stop', 'coils %s' % dev.coils)


if __name__ == '__main__':
    main()
