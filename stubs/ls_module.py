#!/usr/bin/env python3
"""Stand-in for the LS battery-monitor module on its serial bus (the device cannot be had here).

It opens a pseudo-terminal, links a /dev/ttyUSB* name to it so that the program lists it among
the serial ports, and answers the bus packets that MainModule.vb sends: destination address,
source address, command letter, total length, check byte, data from index 5. Every packet is
echoed back as the bus does; a packet for the module's own address also gets a reply to the
sender with the command letter in lowercase. The module state lives in memory while it runs.

  python3 stubs/ls_module.py --port /dev/ttyUSB0 --address 10 --firmware 3.2 \
      --volts 3.69,7.38,11.07,14.76,18.45,22.14,6.00,22.14

Prints "ready <port>" once the port can be opened; Ctrl+C or SIGTERM removes the link.
"""
import argparse, os, select, signal, sys, tty

ROM_MODULE_ADDRESS = 5
REFERENCE_VOLTS = [3.69 * (tap + 1) for tap in range(6)] + [6.00, 3.69 * 6]


class Module:
    def __init__(self, address, firmware, volts):
        # idle 3.69 V, load 3.30 V, BEC 8.40 V (1, 24), locating delay, module, terminal, master
        self.rom = [123, 110, 1, 24, 10, address, 20, 1]
        # debug lock, flight counter high and low, serial number, 7 calibration coefficients
        self.system = [0, 0, 0, 0x0A, 0x1B, 0x2C, 0x3D] + [128] * 7
        self.hardware = [1, 0]
        self.firmware = [int(part) for part in firmware.split(".")]
        self.description = b"LS module"
        self.volts = volts

    def locked(self):
        return self.system[0] & 1 == 1

    def data_for(self, command, data):
        """The reply's data for a request, or None where the module stays silent."""
        if command == "H":
            return self.hardware
        if command == "V":
            return self.firmware
        if command == "D":
            return list(self.description)
        if command == "N":
            return self.system[3:7]
        if command == "S":
            return self.system
        if command == "W":
            return self.rom
        if command == "R":
            self.rom = list(data[:8])
            return []
        if command in "GL" and self.locked():
            return None
        if command == "L":
            self.system = list(data[:14])
            self.system[0] |= 1
            return []
        if command == "I":
            steps = round(self.volts[data[0]] / 0.03)
            return [steps >> 8, steps & 0xFF]
        if command in "GO":
            return []
        return None

    def answer(self, packet):
        """Echo, then the reply when the packet is for this module."""
        out = bytes(packet)
        if packet[0] == self.rom[ROM_MODULE_ADDRESS]:
            data = self.data_for(chr(packet[2]), packet[5:])
            if data is not None:
                out += bytes([packet[1], packet[0], ord(chr(packet[2]).lower()), 5 + len(data), 0] + data)
        return out


def serve(module, port):
    master, slave = os.openpty()
    tty.setraw(slave)
    if os.path.islink(port):
        os.unlink(port)
    os.symlink(os.ttyname(slave), port)
    signal.signal(signal.SIGTERM, lambda *_: sys.exit(0))
    print("ready", port, flush=True)
    buffer = b""
    try:
        while True:
            readable, _, _ = select.select([master], [], [], 0.02)
            if not readable:
                buffer = b""  # a gap ends a broken packet
                continue
            buffer += os.read(master, 256)
            while len(buffer) >= 4:
                length = buffer[3]
                if length < 5:
                    buffer = buffer[1:]
                    continue
                if len(buffer) < length:
                    break
                packet, buffer = buffer[:length], buffer[length:]
                os.write(master, module.answer(packet))
    finally:
        if os.path.islink(port):
            os.unlink(port)


def main():
    parser = argparse.ArgumentParser(description="LS module stand-in on a pseudo-terminal")
    parser.add_argument("--port", default="/dev/ttyUSB0")
    parser.add_argument("--address", type=int, default=10)
    parser.add_argument("--firmware", default="3.2")
    parser.add_argument("--volts", default=",".join("%.2f" % v for v in REFERENCE_VOLTS),
                        help="taps 0-5, BEC and pack in volts, comma-separated")
    args = parser.parse_args()
    volts = [float(v) for v in args.volts.split(",")]
    try:
        serve(Module(args.address, args.firmware, volts), args.port)
    except KeyboardInterrupt:
        pass


if __name__ == "__main__":
    main()
