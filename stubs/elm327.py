#!/usr/bin/env python3
"""Stand-in for the ELM327-style adapter and the bike behind it; a device, not rebuilt here.

It serves a pseudo-terminal, linked where the program's port list shows it, and answers the
lines the program sends from a scenario file (JSON):

    {"voltage": "12.6",
     "modules": {"7E2": {"rx": "7EA", "replies": {"021081": "5081", "0221A0": ["61A0..", ..]}}},
     "bus": {"080": "0102030405060708", "100": ["..", ".."]}}

A request is the hex the program typed (spaces dropped, upper case), sent to the module named
by the header in force; its reply bytes come back from the module's rx id (header + 8 unless
given), formatted for the settings in force. A list of replies or frames is served in turn, the
last one repeating. Unknown requests get NO DATA, unknown commands "?". Each received line is
appended to the log.

    python3 elm327.py SCENARIO --link /dev/ttyUSB-elm --log elm.log
"""
import argparse, json, os, pty, select, signal, sys, time, tty

HEX = set("0123456789ABCDEF")


class Adapter:
    def __init__(self, scenario, log):
        self.scenario, self.log = scenario, log
        self.turn = {}
        self.reset()

    def reset(self):
        self.echo, self.spaces, self.headers, self.linefeeds = True, True, False, False
        self.caf, self.header, self.cra, self.monitor = True, "7DF", None, False

    def next(self, key, value):
        """One value from a string or from a list served in turn."""
        if not isinstance(value, list):
            return value
        i = self.turn.get(key, 0)
        self.turn[key] = i + 1
        return value[min(i, len(value) - 1)]

    def fmt(self, *parts):
        return (" " if self.spaces else "").join(p for p in parts if p)

    def bytes_of(self, hexstr):
        return [hexstr[i:i + 2] for i in range(0, len(hexstr), 2)]

    def frames(self, rx, data):
        """Reply lines for the data bytes of one module answer (ISO-TP framing)."""
        if len(data) <= 7:
            frames = [["%02X" % len(data)] + data]
        else:
            frames = [["1%01X" % (len(data) >> 8), "%02X" % (len(data) & 0xFF)] + data[:6]]
            rest, n = data[6:], 1
            while rest:
                frames.append(["2%X" % (n & 0xF)] + rest[:7])
                rest, n = rest[7:], n + 1
        if self.headers:
            return [self.fmt(rx, *f) for f in frames]
        if len(frames) == 1:
            return [self.fmt(*data)]
        return ["%03X" % len(data)] + ["%X: %s" % (i, self.fmt(*f[1:] if i else f[2:]))
                                       for i, f in enumerate(frames)]

    def command(self, line):
        """The reply lines for one received line."""
        cmd = line.replace(" ", "").upper()
        if cmd.startswith("AT"):
            return self.at(cmd[2:])
        if not cmd or set(cmd) - HEX or len(cmd) % 2:
            return ["?"]
        if len(cmd) > (14 if self.caf else 16):
            return ["?"]
        module = self.scenario.get("modules", {}).get(self.header)
        reply = None
        if module is not None:
            reply = module.get("replies", {}).get(cmd)
            rx = module.get("rx", "%03X" % (int(self.header, 16) + 8))
        if reply is None or (self.cra and self.cra != rx):
            return ["NO DATA"]
        return self.frames(rx, self.bytes_of(self.next(self.header + cmd, reply).replace(" ", "").upper()))

    def at(self, c):
        flags = {"E": "echo", "S": "spaces", "H": "headers", "L": "linefeeds", "CAF": "caf"}
        for name, attr in flags.items():
            if c in (name + "0", name + "1"):
                setattr(self, attr, c.endswith("1"))
                return ["OK"]
        if c in ("Z", "WS"):
            self.reset()
            return ["", "ELM327 v1.5"]
        if c == "I":
            return ["ELM327 v1.5"]
        if c == "RV":
            return [self.scenario.get("voltage", "12.0") + "V"]
        if c.startswith("SP") or c.startswith("ST") or c == "D":
            return ["OK"]
        if c.startswith("SH") and len(c) == 5 and not set(c[2:]) - HEX:
            self.header = c[2:]
            return ["OK"]
        if c == "CRA" or c == "AR":
            self.cra = None
            return ["OK"]
        if c.startswith("CRA") and len(c) == 6 and not set(c[3:]) - HEX:
            self.cra = c[3:]
            return ["OK"]
        if c == "MA":
            self.monitor = True
            return None
        return ["?"]

    def bus_lines(self):
        """One round of the broadcast frames that pass the receive filter."""
        lines = []
        for cid, frames in sorted(self.scenario.get("bus", {}).items()):
            if self.cra in (None, cid.upper()):
                data = self.bytes_of(self.next("bus" + cid, frames).replace(" ", "").upper())
                lines.append(self.fmt(cid.upper(), *data) if self.headers else self.fmt(*data))
        return lines


def main():
    ap = argparse.ArgumentParser()
    ap.add_argument("scenario")
    ap.add_argument("--link", default="/dev/ttyUSB-elm")
    ap.add_argument("--log", default="elm327.log")
    args = ap.parse_args()
    with open(args.scenario) as f:
        scenario = json.load(f)
    master, slave = pty.openpty()
    tty.setraw(slave)
    if os.path.lexists(args.link):
        os.remove(args.link)
    os.symlink(os.ttyname(slave), args.link)
    signal.signal(signal.SIGTERM, lambda *a: sys.exit(0))
    log = open(args.log, "a", buffering=1)
    elm = Adapter(scenario, log)
    buf, last = b"", 0.0
    try:
        print("adapter on", args.link, flush=True)
        while True:
            ready, _, _ = select.select([master], [], [], 0.1)
            eol = "\r\n" if elm.linefeeds else "\r"
            if elm.monitor and not ready and time.time() - last >= 0.1:
                lines = elm.bus_lines()
                if lines:
                    os.write(master, (eol.join(lines) + eol).encode())
                last = time.time()
            if not ready:
                continue
            buf += os.read(master, 1024)
            if elm.monitor:
                # Any character stops the monitor, as on the real adapter.
                elm.monitor, buf = False, b""
                os.write(master, ("STOPPED" + eol + eol + ">").encode())
                continue
            while b"\r" in buf:
                raw, buf = buf.split(b"\r", 1)
                line = raw.decode(errors="replace").strip("\n")
                log.write(line + "\n")
                out = (line + eol) if elm.echo else ""
                reply = elm.command(line)
                if reply is None:
                    lines = elm.bus_lines()
                    out += "".join(l + eol for l in lines)
                    last = time.time()
                else:
                    out += "".join(l + eol for l in reply) + eol + ">"
                os.write(master, out.encode())
    finally:
        if os.path.islink(args.link):
            os.remove(args.link)


if __name__ == "__main__":
    main()
