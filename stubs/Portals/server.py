#!/usr/bin/env python3
# Stand-in for the government e-payment portals that the program drives through Selenium (the
# NSDL TIN challan pages and the income-tax e-filing portal) and for the vendor's CRM sign-in,
# which the main screen's "Renewal Details" link opens. It serves the plain pages in this
# folder over HTTPS on loopback, chosen by the Host header, and writes every value, choice and
# click that a page reports (POST /record) to a record file, one line each, as it arrives.
# Chromium reaches it through --host-resolver-rules (setup.sh), so the program's URLs stay as
# they are.
#   python3 server.py CERT KEY RECORDFILE [PORT]
import http.server, ssl, sys, os, urllib.parse

HERE = os.path.dirname(os.path.abspath(__file__))
SITES = {"onlineservices.tin.egov-nsdl.com": "nsdl.html",
         "eportal.incometax.gov.in": "itd.html",
         "crm.example": "crm.html"}
cert, key, record = sys.argv[1], sys.argv[2], sys.argv[3]
port = int(sys.argv[4]) if len(sys.argv) > 4 else 8443


class Portal(http.server.BaseHTTPRequestHandler):
    def do_GET(self):
        page = SITES.get(self.headers.get("Host", "").split(":")[0])
        if page is None:
            self.send_error(404)
            return
        with open(os.path.join(HERE, page), "rb") as f:
            body = f.read()
        self.send_response(200)
        self.send_header("Content-Type", "text/html; charset=utf-8")
        self.send_header("Content-Length", str(len(body)))
        self.end_headers()
        self.wfile.write(body)

    def do_POST(self):
        text = self.rfile.read(int(self.headers.get("Content-Length", 0))).decode("utf-8")
        if urllib.parse.urlsplit(self.path).path == "/record":
            with open(record, "a", encoding="utf-8") as f:
                f.write(text.replace("\n", " ") + "\n")
        self.send_response(204)
        self.end_headers()

    def log_message(self, *args):
        pass


httpd = http.server.ThreadingHTTPServer(("127.0.0.1", port), Portal)
ctx = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
ctx.load_cert_chain(cert, key)
httpd.socket = ctx.wrap_socket(httpd.socket, server_side=True)
httpd.serve_forever()
