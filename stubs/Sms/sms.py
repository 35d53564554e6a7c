#!/usr/bin/env python3
"""SMS gateway stand-in: the HTTP gateway that SmartAgentsLite's Tools > Send SMS calls on this machine.

GET /send?to=NUMBER&text=MESSAGE (the form of My.Settings.SMSGatewayURL) on 127.0.0.1 writes the message to a file
of its own in FOLDER ("To: NUMBER", a blank line, the text) and answers with that file's name.
    python3 stubs/Sms/sms.py FOLDER [PORT]      (PORT 8026 by default, as the setting)
"""
import os, sys, time
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer
from urllib.parse import parse_qs, urlsplit


class Gateway(BaseHTTPRequestHandler):
    def log_message(self, *args):
        pass

    def do_GET(self):
        query = parse_qs(urlsplit(self.path).query)
        to, text = query.get("to", [""])[0], query.get("text", [""])[0]
        if not to or not text:
            status, answer = 400, "ERROR: to and text are needed"
        else:
            name = os.path.join(FOLDER, "%d.sms" % time.time_ns())
            with open(name, "w", encoding="utf-8") as f:
                f.write("To: %s\n\n%s" % (to, text))
            status, answer = 200, "OK " + os.path.basename(name)
        self.send_response(status)
        self.send_header("Content-Type", "text/plain")
        self.end_headers()
        self.wfile.write(answer.encode())


if __name__ == "__main__":
    FOLDER = sys.argv[1]
    os.makedirs(FOLDER, exist_ok=True)
    port = int(sys.argv[2]) if len(sys.argv) > 2 else 8026
    ThreadingHTTPServer(("127.0.0.1", port), Gateway).serve_forever()
