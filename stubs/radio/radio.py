#!/usr/bin/env python3
# Stand-in for a Yaesu HF transceiver (FT 2000, FT 2000D, their PEP firmware, FT 9000, FT 950) on its CAT port.
"""Reads CAT commands ending in ';' on stdin (socat joins stdin/stdout to a pseudo-terminal), keeps the
radio's state, answers each query on stdout in the form the program parses, logs every command with its
reply and rewrites a JSON dump of the state after each command."""
import argparse, json, math, os, time

# model: (ID reply, EX menu of the quick split offset)
MODELS = {"FT 2000": ("0251", 31), "FT 2000D": ("0252", 31), "FT 2000 PEP": ("0251", 33),
          "FT 2000D PEP": ("0252", 33), "FT 9000": ("0101", 38), "FT 950": ("0310", 30)}

# EX001..EX147 of the FT 2000: the values the program sends as factory settings; 27-29 (CAT rate,
# time-out, RTS) are 38400 bps, 10 ms, on.
FT2K = """0300 0000 0700 0000 2000 0000 0 07 04 1 0 0 00 1 050 050 000 0 0000 1 1 1 1 1 0 050 3 0 0 0 +05
0 0 44 1 1000 0 1 1 050 +00 +0000 +0000 +0000 +0000 +0000 +0000 +0000 +0000 0030 0 2 0 2 0 0 0 0 2 30 1 0 0
0 050 0 050 0300 050 +0000 +1000 0050 0 0100 1000 0 0 0 050 0 1 0 3 +000 +000 +000 +000 0 0 -15 10 1 1 1 06 1
1 04 1 1 04 1 1 08 01800 03500 05250 07000 10100 14000 18068 21000 24890 28000 50000 2 0 0 1 0 1 1111111111110
00 +05 10 00 +05 10 00 +05 10 00 -05 02 00 +00 01 07 +03 01 1000 3 0 0 2 0 0""".split()
# Other menus take the FT 2000 value of the same setting: "first-last:FT 2000 number"; the rest are 0.
REMAP = {"FT 9000": (176, "1-6:1 13:7 16:10 20:14 25-32:19 38:31 40:33 48-51:52 53-57:57 59:63 61-62:65 63-64:68 "
                          "65:72 67-68:74 72-73:76 74-78:80 80:85 82-83:88 85-86:90 89-91:92 93-94:96 96-97:99 "
                          "99-100:102 136:116 143-151:123 161-169:132 170:142 173:145 175:146"),
         "FT 950": (118, "1:1 2:3 3:5 4:7 6-7:10 13-16:14 18-25:19 30:31 37-40:52 43:58 46-47:60 49:63 50:65 "
                         "51-56:67 57-60:74 61-63:79 64-66:83 69-70:90 84:116 91-108:123 114:146 117:40")}

# Front-panel commands: command + selector = default value; a set keeps the value's length.
PANEL = dict(kv.split("=") for kv in """AC=000 AG0=050 AG1=050 AI=0 AN0=10 BC0=0 BI=0 BP00=000 BP01=200 CN0=00
CN1=00 CO00=00 CO01=27 CS=0 CT0=0 CT1=0 DA=0407 DP=0 DS=0 FA=14250000 FB=07050000 FK=0 FR=0 FS=0 FT=0 GT0=3 GT1=3
IS0=+0000 KP=08 KR=0 KS=020 KY=0 LK=0 LM0=0 MD0=2 MD1=1 MG=060 ML0=000 ML1=050 MS=2 MX=0 NA0=0 NA1=0 NB0=0 NB1=0
NL0=000 NL1=000 NR0=0 OS0=0 OS1=0 PA0=1 PB0=0 PC=100 PL=050 PR=0 PS=1 RA0=0 RF0=0 RG0=255 RG1=255 RL0=07 RT=0 SD=0020 SF=7
SH0=16 SQ0=100 SQ1=100 TS=0 TX=0 VD=0300 VF0=0050 VG=050 VX=0 XT=0""".split())
BANDS = "00:01840000 01:03700000 02:05357000 03:07050000 04:10120000 05:14200000 06:18100000 07:21200000 " \
        "08:24940000 09:28500000 10:50150000 11:00999000"
BANDS = dict(b.split(":") for b in BANDS.split())


def menu(model):
    """The EX menu of a model: {"EX001": value, ...}."""
    v = FT2K
    if "PEP" in model:
        v = v[:14] + ["1111111"] + v[14:29] + ["1"] + v[29:]
    elif model in REMAP:
        size, rule = REMAP[model]
        v = ["0"] * size
        for run in rule.split():
            span, src = run.split(":")
            first, last = (int(x) for x in (span + "-" + span).split("-")[:2])
            v[first - 1:last] = FT2K[int(src) - 1:int(src) - 1 + last - first + 1]
        if model == "FT 950":
            v[30] = "00"  # TX time-out timer in minutes, two digits
    return {"EX%03d" % (i + 1): x for i, x in enumerate(v)}


class Radio:
    def __init__(self, model):
        self.id, self.qs_menu = MODELS[model]
        self.st = dict(PANEL, **menu(model))
        self.st.update(MC="001", CLAR="+0000", VM="0", QMB="", RO="0000050", KM1="", KM2="", KM3="", KM4="", KM5="")
        for ch, (freq, mode) in enumerate([("07050000", "1"), ("14200000", "2"), ("29600000", "4")]):
            self.st["MR%03d" % (ch + 1)] = freq + "+000000" + mode + "00000"
        self.angle, self.turned, self.playing = 0.0, time.time(), 0.0

    # --- values the meters and the scope read -------------------------------------------------
    def signal(self, side):
        """S-meter 0-255 of VFO A (side 0) or B (1): a station every 25 kHz on a rippling floor."""
        k = int(self.st["FA" if side == 0 else "FB"]) / 1000.0
        s = 40 + 15 * math.sin(k / 1.7) + 170 * math.exp(-((k % 25) - 12.5) ** 2 / 3)
        s = s * int(self.st["RG%d" % side]) / 255 - 30 * int(self.st["RA0"]) * (side == 0)
        return 0 if self.st["TX"] != "0" else int(max(0, min(255, s)))

    def meter(self, n):
        """RM meter n (1 main S, 2 sub S, 3 COMP, 4 ALC, 5 PO, 6 SWR, 7 ID, 8 VDD)."""
        tx = self.st["TX"] != "0"
        po = min(255, int(self.st["PC"])) if tx else 0
        k = int(self.st["FB" if self.st["FT"] == "1" else "FA"]) / 1000.0
        return {1: self.signal(0), 2: self.signal(1), 3: int(self.st["PL"]) * tx * (self.st["PR"] == "1"),
                4: int(self.st["MG"]) // 2 * tx, 5: po, 6: min(255, int(((k % 500) - 250) ** 2 / 250)) * tx,
                7: po * 3 // 4, 8: 200 - po // 10}.get(n)

    def rotator(self):
        """Turns the rotator for the time since the last look: RO1 down, RO2 up, speed/5 degrees a second."""
        now, ro = time.time(), self.st["RO"]
        step = (now - self.turned) * int(ro[4:]) / 5.0
        self.angle = max(0.0, min(360.0, self.angle + {"1": -step, "2": step}.get(ro[0], 0)))
        self.turned = now
        self.st["RO"] = ro[0] + "%03d" % self.angle + ro[4:]
        return self.st["RO"]

    def info(self):
        """The 21 characters after the channel in IF and MR: frequency, clarifier, mode, VFO/memory, tone, shift."""
        s = self.st
        return s["FA"] + s["CLAR"] + s["RT"] + s["XT"] + s["MD0"] + s["VM"] + s["CT0"] + s["CN0"] + s["OS0"]

    def recall(self, mem):
        if mem:
            self.st.update(FA=mem[:8], MD0=mem[15])

    def here(self):
        """Band code of VFO A: the band whose home frequency is nearest."""
        return min(BANDS, key=lambda c: abs(int(BANDS[c]) - int(self.st["FA"])))

    def band(self, code):
        """Band stack: keeps VFO A and mode of the band left, recalls those of band code."""
        self.st["BS" + self.here()] = self.st["FA"] + self.st["MD0"]
        back = self.st.get("BS" + code, BANDS[code] + self.st["MD0"])
        self.st.update(FA=back[:8], MD0=back[8])

    # --- one command ----------------------------------------------------------------------------
    def handle(self, cmd):
        """Returns the reply without ';', "?" for a command the radio refuses, None for no reply."""
        s, c, rest = self.st, cmd[:2], cmd[2:]
        if s["PS"] == "0":
            if cmd == "PS1":
                s["PS"] = "1"
            return None
        if cmd == "ID":
            return "ID" + self.id
        if cmd == "IF":
            return "IF" + s["MC"] + self.info()
        if c == "EX" and cmd[:5] in s and not cmd[5:].strip("+-0123456789"):
            if len(cmd) == 5:
                return cmd + s[cmd]
            s[cmd[:5]] = cmd[5:]
            return None
        if c == "RM" and rest.isdigit() and len(rest) in (1, 2):
            v = self.meter(int(rest) - 3 * (len(rest) == 2))
            return "?" if v is None else "RM%s%03d" % (rest, v)
        if c == "SM" and rest in ("0", "1"):
            return "SM%s%03d" % (rest, self.signal(int(rest)))
        if cmd == "BY":
            return "BY" + "".join("1" if self.signal(i) > int(s["SQ%d" % i]) else "0" for i in (0, 1))
        if c == "RO" and rest in ("", "0", "1", "2", "3", "4"):
            ro = self.rotator()
            if rest in ("0", "1", "2"):
                s["RO"] = rest + ro[1:]
            elif rest:
                s["RO"] = ro[:4] + "%03d" % max(1, min(99, int(ro[4:]) + (1 if rest == "4" else -1)))
            return None if rest else "RO" + ro
        if c == "MR" and len(rest) == 3:
            return "MR" + rest + s["MR" + rest] if "MR" + rest in s else "?"
        if c == "MW" and len(rest) == 24 and rest[:3].isdigit():
            s["MR" + rest[:3]] = rest[3:]
            return None
        if c == "MC" and len(rest) == 3 and rest.isdigit():
            s["MC"] = rest
            if s["VM"] == "1":
                self.recall(s.get("MR" + rest))
            return None
        if cmd in ("CH0", "CH1"):
            s["MC"] = "%03d" % ((int(s["MC"]) - (0 if cmd == "CH0" else 2)) % 117 + 1)
            return None
        if cmd == "VM":
            s["VM"] = "1" if s["VM"] == "0" else "0"
            if s["VM"] == "1":
                self.recall(s.get("MR" + s["MC"]))
        elif cmd == "AM":
            s["MR" + s["MC"]] = self.info()[:16] + "0" + self.info()[17:]
        elif cmd == "MA":
            self.recall(s.get("MR" + s["MC"]))
        elif cmd == "AB":
            s.update(FB=s["FA"], MD1=s["MD0"])
        elif cmd == "SV":
            s.update(FA=s["FB"], FB=s["FA"], MD0=s["MD1"], MD1=s["MD0"])
        elif cmd == "QS":
            s.update(FB="%08d" % (int(s["FA"]) + 1000 * int(s["EX%03d" % self.qs_menu])), MD1=s["MD0"], FT="1")
        elif cmd == "QI":
            s["QMB"] = s["FA"] + s["MD0"]
        elif cmd == "QR":
            if s["QMB"]:
                s.update(FA=s["QMB"][:8], MD0=s["QMB"][8])
        elif cmd == "RC":
            s["CLAR"] = "+0000"
        elif c in ("RU", "RD") and len(rest) == 4 and rest.isdigit():
            s["CLAR"] = "%+05d" % max(-9999, min(9999, int(s["CLAR"]) + int(rest) * (1 if c == "RU" else -1)))
        elif cmd in ("UP", "DN"):
            s["FA"] = "%08d" % (int(s["FA"]) + (100 if s["FS"] == "1" else 10) * (1 if cmd == "UP" else -1))
        elif c in ("EU", "ED") and len(rest) == 3 and rest.isdigit() and rest[0] in "01":
            vfo = "FA" if rest[0] == "0" else "FB"
            s[vfo] = "%08d" % (int(s[vfo]) + 100 * int(rest[1:]) * (1 if c == "EU" else -1))
        elif c == "BS" and rest in BANDS:
            self.band(rest)
        elif cmd in ("BU0", "BD0"):
            here = self.here()
            self.band("00" if here == "11" else "%02d" % ((int(here) + (1 if c == "BU" else -1)) % 11))
        elif c == "KM" and rest[:1] in ("1", "2", "3", "4", "5"):
            if len(rest) == 1:
                return cmd + s.get(cmd, "") + "}"
            s[cmd[:3]] = rest[1:].rstrip("}")[:50]
        elif cmd[:3] == "AN0" and len(rest) == 2:
            s["AN0"] = (s["AN0"][0] + "01"[s["AN0"][1] == "0"]) if rest[1] == "5" else rest[1] + s["AN0"][1]
        elif cmd[:3] == "VF0" and len(cmd) > 5 and cmd[4] in "+-" and cmd[5:].isdigit():
            s["VF0"] = cmd[3] + "%03d" % max(0, min(255, int(s["VF0"][1:]) + int(cmd[4:])))
        else:
            return self.panel(cmd)
        return None

    def panel(self, cmd):
        """Front-panel commands: the key alone queries it, the key and a value of the default's form sets it
        (a digit for each digit, hexadecimal for the mode, keyer and width keys, a sign for each sign)."""
        s = self.st
        if cmd[:2] == "FT" and cmd[2:] in ("2", "3"):
            cmd = "FT" + str(int(cmd[2]) - 2)
        keys = [k for k in PANEL if cmd.startswith(k)]
        if not keys:
            return "?"
        key = max(keys, key=len)
        value = cmd[len(key):]
        if key == "PB0" and time.time() > self.playing:
            s["PB0"] = "0"
        if not value:
            return key + s[key]
        digits = "0123456789ABCDEF" if key[:2] in ("MD", "KY", "SF") else "0123456789"
        if key != "VF0" and (len(value) != len(PANEL[key]) or any(
                v not in (digits if d.isdigit() else "+-") for d, v in zip(PANEL[key], value))):
            return "?"
        s[key] = value.ljust(4, "0")[:4] if key == "VF0" else value
        if key == "PB0":
            self.playing = time.time() + 3
        return None


def main():
    env = os.environ.get
    ap = argparse.ArgumentParser(description=__doc__)
    ap.add_argument("--model", default=env("RADIO_MODEL", "FT 2000"), choices=sorted(MODELS))
    ap.add_argument("--state", default=env("RADIO_STATE", "radio-state.json"),
                    help="JSON dump of the state, rewritten after each command")
    ap.add_argument("--log", default=env("RADIO_LOG", "radio.log"), help="one line per command: command;<TAB>reply")
    a = ap.parse_args()
    if a.model not in MODELS:
        ap.error("unknown model %r" % a.model)
    radio, buf = Radio(a.model), b""

    def dump():
        with open(a.state + ".tmp", "w") as f:
            json.dump(dict(radio.st, model=a.model), f, indent=0, sort_keys=True)
        os.replace(a.state + ".tmp", a.state)

    dump()
    with open(a.log, "a", encoding="latin-1") as log:
        while True:
            data = os.read(0, 4096)
            if not data:
                break
            buf += data
            while b";" in buf:
                raw, buf = buf.split(b";", 1)
                cmd = raw.decode("latin-1")
                before = dict(radio.st)
                try:
                    reply = radio.handle(cmd)
                except ValueError:  # a menu value that is no number where the stand-in counts with it
                    reply = "?"
                out = "" if reply is None else reply + ";"
                if before["AI"] == radio.st["AI"] == "1" and radio.st != before and reply is None:
                    out += "IF" + radio.st["MC"] + radio.info() + ";"
                if out:
                    os.write(1, out.encode("latin-1"))
                log.write("%s;\t%s\n" % (cmd, out))
                log.flush()
                radio.rotator()
                dump()


if __name__ == "__main__":
    main()
