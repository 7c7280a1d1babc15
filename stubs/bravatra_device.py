#!/usr/bin/env python3
"""Stand-in for the BRAVATRA-1a timer device on a serial port.

Makes a pseudo-terminal, links it at PORT (default /dev/ttyUSB0, where Mono lists it) and answers
the lines that the Configurator writes, each ending in CR LF:
  h m s   set the clock's hour, minute, second     t r y   set the day, month, year (two digits)
  w       set the weekday (1 = Monday, 7 = Sunday)
  p q g   switch-on time on weekdays (hh, mm, ss)   k i j   switch-off time on weekdays
  a b c   switch-on time at the weekend             l n o   switch-off time at the weekend
  GD      report $0 to $9, one line each: the value starts at the fourth character.
The clock runs on from the time set (from this machine's time until then). The temperature is
read from BRAVATRA_TEMPERATURE (default 21.5), the firmware from BRAVATRA_FIRMWARE.
"""
import datetime
import os
import signal
import sys
import time
import tty

ON, OFF = "on", "off"
FIELDS = {"p": ("weekday", ON, 0), "q": ("weekday", ON, 1), "g": ("weekday", ON, 2),
          "k": ("weekday", OFF, 0), "i": ("weekday", OFF, 1), "j": ("weekday", OFF, 2),
          "a": ("weekend", ON, 0), "b": ("weekend", ON, 1), "c": ("weekend", ON, 2),
          "l": ("weekend", OFF, 0), "n": ("weekend", OFF, 1), "o": ("weekend", OFF, 2)}
CLOCK = {"h": "hour", "m": "minute", "s": "second", "t": "day", "r": "month", "y": "year"}


class Device:
    def __init__(self):
        self.started = time.monotonic()
        self.base = datetime.datetime.now().replace(microsecond=0)
        self.base_weekday = self.base.isoweekday()
        self.base_at = self.started
        self.times = {(kind, edge): [None, None, None] for kind in ("weekday", "weekend") for edge in (ON, OFF)}

    def now(self):
        return self.base + datetime.timedelta(seconds=int(time.monotonic() - self.base_at))

    def weekday(self, moment):
        return (self.base_weekday - 1 + (moment.date() - self.base.date()).days) % 7 + 1

    def rebase(self, moment, weekday):
        self.base, self.base_weekday, self.base_at = moment, weekday, time.monotonic()

    def switch_time(self, kind, edge):
        hour, minute, second = self.times[(kind, edge)]
        if hour is None:
            return None
        return datetime.time(hour, minute or 0, second or 0)

    def programme(self, moment):
        """The switch-on and switch-off times that apply on the day of moment."""
        kind = "weekend" if self.weekday(moment) >= 6 else "weekday"
        return self.switch_time(kind, ON), self.switch_time(kind, OFF)

    def events(self, now):
        """Switching events from yesterday to tomorrow, in order."""
        found = []
        for offset in (-1, 0, 1):
            day = now + datetime.timedelta(days=offset)
            for edge, at in zip((ON, OFF), self.programme(day)):
                if at is not None:
                    found.append((datetime.datetime.combine(day.date(), at), edge))
        return sorted(found)

    def handle(self, line):
        if line == "GD":
            return self.report()
        if len(line) < 2 or not line[1:].isdigit():
            return []
        letter, value = line[0], int(line[1:])
        now = self.now()
        try:
            if letter in CLOCK:
                field = CLOCK[letter]
                if field == "year":
                    value += 2000
                moved = now.replace(**{field: value})
                self.rebase(moved, self.weekday(moved))
            elif letter == "w" and 1 <= value <= 7:
                self.rebase(now, value)
            elif letter in FIELDS:
                kind, edge, index = FIELDS[letter]
                if value < (24, 60, 60)[index]:
                    self.times[(kind, edge)][index] = value
        except ValueError:
            pass  # an hour of 25, the 31st of a short month: the device keeps what it had
        return []

    def report(self):
        now = self.now()
        switch_on, switch_off = self.programme(now)
        events = self.events(now)
        past = [event for event in events if event[0] <= now]
        ahead = [event for event in events if event[0] > now]
        state = past[-1][1] == ON if past else False
        reset = now - datetime.timedelta(seconds=int(time.monotonic() - self.started))
        names = ["Mon", "Tue", "Wed", "Thu", "Fri", "Sat", "Sun"]

        def describe(event):
            if not event:
                return "none"
            return "%s %s %s" % (event[1], names[self.weekday(event[0]) - 1], event[0].strftime("%H:%M:%S"))

        def clock(at):
            return at.strftime("%H:%M:%S") if at else "none"

        values = [
            "%s %s" % (now.strftime("%H:%M:%S %d.%m.%y"), names[self.weekday(now) - 1]),
            "1" if switch_on and switch_off else "0",
            describe(ahead[0] if ahead else None),
            describe(past[-1] if past else None),
            os.environ.get("BRAVATRA_TEMPERATURE", "21.5"),
            reset.strftime("%d.%m.%y %H:%M:%S"),
            clock(switch_on),
            clock(switch_off),
            "1" if state else "0",
            os.environ.get("BRAVATRA_FIRMWARE", "stand-in 1.0"),
        ]
        return ["$%d %s" % (number, value) for number, value in enumerate(values)]


def main():
    port = sys.argv[1] if len(sys.argv) > 1 else "/dev/ttyUSB0"
    signal.signal(signal.SIGTERM, lambda number, frame: sys.exit(0))
    master, slave = os.openpty()
    tty.setraw(slave)
    if os.path.lexists(port):
        if not os.path.islink(port):
            sys.exit("%s is a real port; give the stand-in another path" % port)
        os.remove(port)
    os.symlink(os.ttyname(slave), port)
    # The slave stays open here, so that the pty outlives the Configurator closing its port.
    device, pending = Device(), b""
    print("BRAVATRA-1a stand-in on %s (%s)" % (port, os.ttyname(slave)), flush=True)
    try:
        while True:
            pending += os.read(master, 1024)
            while b"\n" in pending:
                line, pending = pending.split(b"\n", 1)
                for answer in device.handle(line.decode("ascii", "replace").strip()):
                    os.write(master, (answer + "\n").encode("ascii"))
    finally:
        os.remove(port)


if __name__ == "__main__":
    main()
