#!/usr/bin/env python3
"""Stand-in for the transfer-switch controller, which is not to be had here.

A Modbus RTU slave on a pseudo-terminal, linked under the path given with --link, answering its
address (--addr) and address 0; --usb-link opens a second pseudo-terminal for the USB stand-in
(stubs/USB_HID.vb), where any first byte is taken and echoed. It keeps real state: the eight
configuration groups at 2000 + 200*g (filled from src/Initvalue.vb for --model), the status
words at 500.., the measurements at 1000.. (clock from the system time), the module info at
9900.., the character list at 20001.. and the flash areas written by functions 9 and 10.
Offsets are read from src/Enums.vb. Lines on standard input:
  set REG VALUE   change a register (e.g. "set 503 0x0002" raises an alarm)
  badcrc N        spoil the CRC of the next N replies
Every request and reply is logged on standard output in one line.
"""
import argparse, datetime, os, re, select, sys, tty

SRC = os.path.join(os.path.dirname(os.path.abspath(__file__)), "..", "src")
MODELS = ["HAT700", "HAT780"]
GROUP_SIZES = [33, 29, 21, 23, 28, 24, 60, 30]       # 总数 of Config_ACVolt .. Config_Module


def crc16(data):
    crc = 0xFFFF
    for b in data:
        crc ^= b
        for _ in range(8):
            crc = (crc >> 1) ^ 0xA001 if crc & 1 else crc >> 1
    return bytes([crc & 0xFF, crc >> 8])


def enum(name):
    """Member -> offset of an Enum in src/Enums.vb."""
    text = open(os.path.join(SRC, "Enums.vb"), encoding="utf-8").read()
    body = re.search(r"Enum %s\s*\n(.*?)End Enum" % name, text, re.S).group(1)
    names = [l.split("'")[0].strip() for l in body.splitlines()]
    names = [n for n in names if n and not n.startswith("<")]
    return {n: i for i, n in enumerate(names)}


def defaults(model):
    text = open(os.path.join(SRC, "Initvalue.vb"), encoding="utf-8").read()
    sub = "IndataConfig_Init_780" if model == "HAT780" else "IndataConfig_Init_700_Series"
    body = re.search(r"Sub %s\(\)(.*?)End Sub" % sub, text, re.S).group(1)
    table = [0] * sum(GROUP_SIZES)
    for i, v in re.findall(r"InitConfig\((\d+)\) = (\d+)", body):
        table[int(i)] = int(v)
    return table


class Controller:
    def __init__(self, addr, model):
        self.addr, self.model = addr, model
        self.regs = {}
        self.flash = {}
        self.badcrc = 0
        self.fun05 = enum("Fun_05")
        self.jk = [enum("JianKong%d" % i) for i in range(13)]
        self.mon = enum("Monitor")
        info = enum("ModuleInfo")
        table, py = defaults(model), 0
        for g, size in enumerate(GROUP_SIZES):
            for i in range(size):
                self.regs[2000 + 200 * g + i] = table[py + i]
            py += size
        for i in range(13):
            self.regs[500 + i] = 0
        self.set_bit(0, "自动模式", True)
        self.set_bit(0, "S1主用", True)
        self.set_bit(1, "S1电压正常", True)
        self.set_bit(2, "S2电压正常", True)
        self.set_bit(7, "S1开关合闸状态", True)
        for i in range(156):
            self.regs[1000 + i] = 0
        for n in ("UAB1", "UBC1", "UCA1", "UAB2", "UBC2", "UCA2"):
            self.regs[1000 + self.mon[n]] = 400
        for n in ("UA1", "UB1", "UC1", "UA2", "UB2", "UC2"):
            self.regs[1000 + self.mon[n]] = 230
        self.regs[1000 + self.mon["频率1"]] = self.regs[1000 + self.mon["频率2"]] = 5000
        self.regs[1000 + self.mon["电池电压"]] = 240
        for i in range(23):
            self.regs[9900 + i] = 0
        today = datetime.date.today()
        for part, ver in (("BootLoader", 10), ("软件", 12), ("硬件", 11)):
            self.regs[9900 + info[part + "版本"]] = ver
            self.regs[9900 + info[part + "发布年"]] = today.year % 100
            self.regs[9900 + info[part + "发布月"]] = today.month
            self.regs[9900 + info[part + "发布日"]] = today.day
        self.regs[9900 + info["产品型号"]] = MODELS.index(model)
        self.regs[20001] = 0

    def set_bit(self, word, name, on):
        mask = 1 << self.jk[word][name]
        self.regs[500 + word] = self.regs[500 + word] | mask if on else self.regs[500 + word] & ~mask

    def read(self, reg):
        m = reg - 1000
        if 0 <= m - self.mon["控制器时间年"] < 7:
            now = datetime.datetime.now()
            clock = [now.year % 100, now.month, now.day, now.isoweekday() % 7, now.hour, now.minute, now.second]
            return clock[m - self.mon["控制器时间年"]]
        if 20002 <= reg < 20002 + self.regs[20001]:
            base = 0x803C000 + 2 * (reg - 20002)
            return self.flash.get(base, 0xFF) | self.flash.get(base + 1, 0xFF) << 8
        return self.regs.get(reg, 0)

    def coil(self, offset, on):
        f = {v: k for k, v in self.fun05.items()}.get(offset, "")
        if f == "遥控1路合闸":
            self.set_bit(7, "S1开关合闸状态", True); self.set_bit(7, "S2开关合闸状态", False)
        elif f == "遥控分闸":
            self.set_bit(7, "S1开关合闸状态", False)
        elif f == "遥控2路合闸":
            self.set_bit(7, "S2开关合闸状态", True); self.set_bit(7, "S1开关合闸状态", False)
        elif f == "遥控分闸_同地址0001H":
            self.set_bit(7, "S2开关合闸状态", False)
        elif f == "自动_手动":
            self.set_bit(0, "自动模式", on)
        elif f in ("S1主用状态设置", "S2主用状态设置"):
            self.set_bit(0, "S1主用", f.startswith("S1")); self.set_bit(0, "S2主用", f.startswith("S2"))
        elif f == "报警复位":
            for w in (3, 4):
                self.regs[500 + w] = 0
            for n in ("公共报警", "公共警告报警", "公共故障报警", "音响报警"):
                self.set_bit(0, n, False)
        elif f in ("遥控发电机组开机", "遥控发电机组停机"):
            self.set_bit(0, "发电机组开机输出", f == "遥控发电机组开机")
        elif f.startswith("遥控输出口"):
            self.set_bit(6, "可编程输出口%s状态" % f[5:-2], on)

    def answer(self, frame, usb):
        """The reply to one whole request, or None when it is not for us."""
        if crc16(frame[:-2]) != frame[-2:]:
            return None
        if not usb and frame[0] not in (0, self.addr):
            return None
        fn = frame[1]
        if fn == 3:
            start, count = frame[2] << 8 | frame[3], frame[4] << 8 | frame[5]
            body = b"".join(self.read(start + i).to_bytes(2, "big") for i in range(count))
            reply = frame[:2] + bytes([len(body) & 0xFF]) + body
        elif fn == 5:
            self.coil((frame[2] << 8 | frame[3]) - 15000, frame[4] == 0xFF)
            reply = frame[:6]
        elif fn == 6:
            self.regs[frame[2] << 8 | frame[3]] = frame[4] << 8 | frame[5]
            reply = frame[:6]
        elif fn == 9:
            addr, op = int.from_bytes(frame[2:6], "big"), frame[6] << 8 | frame[7]
            if op == 1:
                for a in range(addr, addr + 2048):
                    self.flash[a] = 0xFF
            reply = frame[:8]
        elif fn == 10:
            addr, n = int.from_bytes(frame[2:6], "big"), frame[6]
            for i in range(n):
                self.flash[addr + i] = frame[7 + i]
            reply = frame[:7]
        else:
            return None
        reply += crc16(reply)
        if self.badcrc > 0:
            self.badcrc -= 1
            reply = reply[:-1] + bytes([reply[-1] ^ 0xFF])
        return reply


def frame_length(buf):
    """Length of the request at the start of buf, or 0 while it is incomplete."""
    if len(buf) < 2:
        return 0
    if buf[1] == 10:
        return 9 + buf[6] if len(buf) >= 7 else 0
    return 10 if buf[1] == 9 else 8


def open_pty(link):
    master, slave = os.openpty()
    tty.setraw(slave)
    tty.setraw(master)
    if os.path.lexists(link):
        os.remove(link)
    os.symlink(os.ttyname(slave), link)
    return master, slave


def main():
    ap = argparse.ArgumentParser(description=__doc__.splitlines()[0])
    ap.add_argument("--link", required=True, help="path of the serial line")
    ap.add_argument("--usb-link", help="path of the USB line")
    ap.add_argument("--addr", type=int, default=1)
    ap.add_argument("--model", choices=MODELS, default="HAT700")
    args = ap.parse_args()
    ctl = Controller(args.addr, args.model)
    lines = {open_pty(args.link)[0]: False}
    if args.usb_link:
        lines[open_pty(args.usb_link)[0]] = True
    bufs = {fd: b"" for fd in lines}
    print("ready", args.model, args.addr, flush=True)
    watch = list(lines) + [sys.stdin]
    while True:
        for src in select.select(watch, [], [])[0]:
            if src is sys.stdin:
                cmd = sys.stdin.readline().split()
                if not cmd:
                    watch.remove(sys.stdin)
                elif cmd[0] == "set" and len(cmd) == 3:
                    ctl.regs[int(cmd[1], 0)] = int(cmd[2], 0)
                    print("set", cmd[1], cmd[2], flush=True)
                elif cmd[0] == "badcrc" and len(cmd) == 2:
                    ctl.badcrc = int(cmd[1])
                continue
            bufs[src] += os.read(src, 4096)
            while frame_length(bufs[src]) and len(bufs[src]) >= frame_length(bufs[src]):
                n = frame_length(bufs[src])
                frame, bufs[src] = bufs[src][:n], bufs[src][n:]
                reply = ctl.answer(frame, lines[src])
                print("fn=%d rx %s tx %s" % (frame[1], frame.hex(" "), reply.hex(" ") if reply else "-"), flush=True)
                if reply is None:
                    bufs[src] = b""
                else:
                    os.write(src, reply)


if __name__ == "__main__":
    main()
