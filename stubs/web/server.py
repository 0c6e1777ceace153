# Stand-in for the mic-share web site (www.micshare.example/insertmic.php, mic-profiles.example/viewtable.php,
# www.mic-archive.example): stores each posted mic profile and lists the stored ones as one HTML table.
import html, json, os, sys, urllib.parse
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer

# The table's columns, in the order the program reads them back (item 0 is the profile number).
FIELDS = ["Callsign", "Microphone", "Setting_Name", "Menu_085_TXBPF",
          "Menu_125_EQ1FR", "Menu_126_EQ1LV", "Menu_127_EQ1BW", "Menu_128_EQ2FR", "Menu_129_EQ2LV", "Menu_130_EQ2BW",
          "Menu_131_EQ3FR", "Menu_132_EQ3LV", "Menu_133_EQ3BW", "Menu_134_PE1FR", "Menu_135_PE1LV", "Menu_136_PE1BW",
          "Menu_137_PE2FR", "Menu_138_PE2LV", "Menu_139_PE2BW", "Menu_140_PE3FR", "Menu_141_PE3LV", "Menu_142_PE3BW",
          "MicGain", "ProcGain", "Serial", "EDSP", "Firmware", "Notes"]
STORE = os.path.join(sys.argv[1], "profiles.jsonl")


def profiles():
    if not os.path.exists(STORE):
        return []
    with open(STORE, encoding="utf-8") as f:
        return [json.loads(line) for line in f if line.strip()]


def page(title, body):
    return f"<html><head><title>{title}</title></head><body><h1>{title}</h1>\n{body}\n</body></html>\n"


class Site(BaseHTTPRequestHandler):
    def answer(self, code, text):
        data = text.encode("utf-8")
        self.send_response(code)
        self.send_header("Content-Type", "text/html; charset=utf-8")
        self.send_header("Content-Length", str(len(data)))
        self.end_headers()
        self.wfile.write(data)

    def do_GET(self):
        path = urllib.parse.urlsplit(self.path).path
        if path == "/viewtable.php":
            rows = ["<tr>" + "".join(f"<th>{f}</th>" for f in ["No"] + FIELDS) + "</tr>"]
            rows += ["<tr>" + "".join(f"<td><font face=arial size=1/>{html.escape(str(v), quote=False)}</font></td>"
                                      for v in [n] + [p.get(f, "") for f in FIELDS]) + "</tr>"
                     for n, p in enumerate(profiles(), 1)]
            self.answer(200, page("Shared mic profiles", "<table border=\"1\">\n" + "\n".join(rows) + "\n</table>"))
        elif path == "/":
            self.answer(200, page("Mic archive", f"<p>{len(profiles())} mic profiles shared.</p>"
                                  "<p><a href=\"http://mic-profiles.example/viewtable.php\">View the profiles</a></p>"))
        else:
            self.answer(404, page("Not found", "<p>No such page.</p>"))

    def do_POST(self):
        if urllib.parse.urlsplit(self.path).path != "/insertmic.php":
            return self.answer(404, page("Not found", "<p>No such page.</p>"))
        body = self.rfile.read(int(self.headers.get("Content-Length", 0))).decode("latin-1")
        form = dict(urllib.parse.parse_qsl(body, keep_blank_values=True))
        with open(STORE, "a", encoding="utf-8") as f:
            f.write(json.dumps({k: form.get(k, "") for k in FIELDS}) + "\n")
        self.answer(200, page("Mic share", "<p>Your submission was succesful.</p>"))


if __name__ == "__main__":
    os.makedirs(sys.argv[1], exist_ok=True)
    ThreadingHTTPServer(("127.0.0.1", 80), Site).serve_forever()
