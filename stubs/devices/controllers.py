#!/usr/bin/env python3
"""Stand-in for the rework station's two serial controllers, answering the HMI's own protocol
(as WRDCntl.vb and TriPLC.vb speak it) on the device ends of the socat lines made by start.sh:
<folder>/dev1 is the station controller (heaters, thermocouples, air, vacuum, foot switch, keys),
<folder>/dev2 the Z-axis controller (axis, nest and optics, sensors, vacuum switch).
Outside pokes, through files in <folder>: "footswitch" presses the foot switch for half a second;
"fault" holding "fcs" or "er" spoils the axis controller's next reply (bad checksum / error reply).
Usage: controllers.py <folder>
"""
import os, select, sys, time

AMBIENT = 25.0
folder = sys.argv[1]


def approach(value, target, rate, dt):
    return value + (target - value) * min(1.0, rate * dt)


class Station:
    """H; I, A, K answered; O<n><0|1>, P<power>, T<setpoint>, Z<mask> each end with a space."""

    def __init__(self):
        self.out = [False] * 4          # low air, medium air, vacuum, auxiliary
        self.power = self.setpoint = self.zones = 0
        self.tc = [AMBIENT] * 4         # part, board, top heater, spare
        self.foot_until = 0.0
        self.rx = b""

    def air(self):
        return self.out[0] or self.out[1]

    def feed(self, data):
        self.rx += data
        reply = b""
        while self.rx:
            c = self.rx[:1]
            if c in b"OPTZ":
                end = self.rx.find(b" ")
                if end < 0:
                    break
                arg, self.rx = self.rx[1:end].decode(), self.rx[end + 1:]
                try:
                    if c == b"O":
                        self.out[int(arg[0])] = arg[1] == "1"
                    elif c == b"P":
                        self.power = int(arg)
                    elif c == b"T":
                        self.setpoint = int(arg)
                    else:
                        self.zones = int(arg)
                except (ValueError, IndexError):
                    pass
                continue
            self.rx = self.rx[1:]
            foot = time.monotonic() < self.foot_until
            if c == b"I":
                reply += ("%d %d 0 0 0 " % (foot, self.air())).encode()
            elif c == b"A":
                reply += "".join("%03d " % max(0, min(999, round(t))) for t in self.tc).encode()
            elif c == b"K":
                reply += b"Z " if foot else b"@ "
        return reply

    def step(self, dt):
        top = self.setpoint if self.setpoint > 0 else AMBIENT
        board = AMBIENT + 2.5 * self.power if self.power > 0 and self.zones else AMBIENT
        self.tc[2] = approach(self.tc[2], top, 0.3, dt)
        self.tc[1] = approach(self.tc[1], board, 0.1, dt)
        hot_air = AMBIENT + 0.9 * (self.tc[2] - AMBIENT) if self.air() else AMBIENT
        self.tc[0] = approach(self.tc[0], max(hot_air, self.tc[1] - 5), 0.2, dt)
        self.tc[3] = approach(self.tc[3], AMBIENT + 0.8 * (self.tc[2] - AMBIENT), 0.2, dt)


def fcs(data):
    x = 0
    for b in data:
        x ^= b
    return x


class Axis:
    """Frames "@01" + body + checksum (2 hex, XOR of the bytes before it) + "*" + CR, both ways."""

    def __init__(self, station):
        self.station = station
        self.pos = 10000.0              # counts, unknown until homed
        self.target = self.target_reg = 0
        self.vel = self.vel_reg = 3200  # counts per second
        self.mode = None                # "move", "jog+", "jog-", "home"
        self.homed = False
        self.outputs = self.threshold = 0
        self.fault = ""
        self.rx = b""

    def inputs(self):                   # home, crash, nest, optics, vacuum
        # each sensor reads True while its output is off (nest or optics out, clear of the head)
        nest, optics = 1 - (self.outputs >> 3 & 1), 1 - (self.outputs >> 2 & 1)
        return (self.pos <= 0) | nest << 2 | optics << 3 | self.station.out[2] << 4

    def status(self):                   # move done, error, vacuum detect, homed, homing
        return ((self.mode is None) | self.station.out[2] << 2 | self.homed << 3
                | (self.mode == "home") << 4)

    def feed(self, data):
        self.rx += data
        reply = b""
        while b"\r" in self.rx:
            frame, self.rx = self.rx.split(b"\r", 1)
            frame = frame[frame.find(b"@"):]
            if len(frame) < 6 or frame[1:3] != b"01" or not frame.endswith(b"*"):
                continue
            try:
                good = int(frame[-3:-1], 16) == fcs(frame[:-3])
            except ValueError:
                good = False
            body = self.command(frame[3:-3].decode("ascii", "replace")) if good else "FE"
            if self.fault == "er":
                body = "ER"
            out = b"@01" + body.encode()
            check = fcs(out) ^ (0xFF if self.fault == "fcs" else 0)
            self.fault = ""
            reply += out + b"%02X*\r" % check
        return reply

    def command(self, cmd):
        if cmd == "IR":
            return "IR"
        if cmd.startswith("RVI") and len(cmd) == 4:
            value = {"V": 3, "X": round(self.pos)}.get(cmd[3], 0)
            return "RVI%08X" % (value & 0xFFFFFFFF)
        if cmd == "RI00":
            return "RI%02X" % self.inputs()
        if cmd == "RR05":
            return "RR%02X" % self.status()
        try:
            if cmd.startswith("WR04") and len(cmd) == 6:
                self.outputs = int(cmd[4:], 16)
                return "WR"
            if cmd.startswith("WVI") and len(cmd) == 12:
                value = int(cmd[4:], 16)
                value -= (value >> 31) << 32
                if cmd[3] == "M":
                    self.target_reg = value
                elif cmd[3] == "C":
                    self.vel_reg = value
                elif cmd[3] == "T":
                    self.threshold = value
                return "WVI"
            if cmd.startswith("Wb04") and cmd.endswith("FF") and len(cmd) == 8:
                self.relay(cmd[4:6])
                return "Wb"
        except ValueError:
            pass
        return "ER"

    def relay(self, r):
        if r in ("2C", "00"):
            self.mode, self.target = "home", 0
        elif r in ("01", "15"):
            self.mode, self.target = "move", self.target_reg
        elif r in ("0A", "0B"):
            self.mode = "jog+" if r == "0A" else "jog-"
        elif r == "0E" and self.mode in ("jog+", "jog-") or r == "13":
            self.mode = None
        elif r == "10":
            self.vel = self.vel_reg

    def step(self, dt):
        travel = abs(self.vel) * dt
        if self.mode in ("jog+", "jog-"):
            self.pos += travel if self.mode == "jog+" else -travel
        elif self.mode in ("move", "home"):
            if abs(self.target - self.pos) <= travel:
                self.pos = float(self.target)
                self.homed = self.homed or self.mode == "home"
                self.mode = None
            else:
                self.pos += travel if self.target > self.pos else -travel


def poke(name):
    path = os.path.join(folder, name)
    try:
        with open(path) as f:
            text = f.read().strip().lower()
    except OSError:
        return None
    if name == "fault" and not text:
        return None                     # still being written
    os.remove(path)
    return text or "on"


def main():
    station = Station()
    axis = Axis(station)
    lines = {}
    for name, device in (("dev1", station), ("dev2", axis)):
        lines[os.open(os.path.join(folder, name), os.O_RDWR | os.O_NOCTTY)] = device
    open(os.path.join(folder, "ready"), "w").close()
    last = time.monotonic()
    while True:
        readable, _, _ = select.select(list(lines), [], [], 0.02)
        for fd in readable:
            reply = lines[fd].feed(os.read(fd, 256))
            if reply:
                os.write(fd, reply)
        now = time.monotonic()
        station.step(now - last)
        axis.step(now - last)
        last = now
        if poke("footswitch"):
            station.foot_until = now + 0.5
        axis.fault = poke("fault") or axis.fault


if __name__ == "__main__":
    main()
