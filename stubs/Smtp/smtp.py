#!/usr/bin/env python3
"""SMTP stand-in: the mail server that SmartAgentsLite's Tools > Send Email talks to on this machine.

It speaks the plain SMTP that System.Net.Mail uses (no TLS, no AUTH) on 127.0.0.1 and writes each message it
accepts, headed by its envelope, to a file of its own in FOLDER.
    python3 stubs/Smtp/smtp.py FOLDER [PORT]      (PORT 2525 by default, as My.Settings.SmtpPort)
"""
import os, socketserver, sys, time


class Session(socketserver.StreamRequestHandler):
    def reply(self, text):
        self.wfile.write((text + "\r\n").encode())

    def handle(self):
        self.reply("220 localhost SMTP stand-in ready")
        sender, rcpts = "", []
        while True:
            line = self.rfile.readline().decode("utf-8", "replace").rstrip("\r\n")
            verb = line[:4].upper()
            if not line:
                return
            if verb == "QUIT":
                return self.reply("221 Bye")
            elif verb in ("HELO", "EHLO"):
                self.reply("250 localhost")
            elif verb == "MAIL":
                sender, rcpts = line.split(":", 1)[1].strip(), []
                self.reply("250 OK")
            elif verb == "RCPT":
                rcpts.append(line.split(":", 1)[1].strip())
                self.reply("250 OK")
            elif verb == "DATA" and not rcpts:
                self.reply("503 No recipients")
            elif verb == "DATA":
                self.reply("354 End data with <CR><LF>.<CR><LF>")
                lines = []
                while True:
                    data = self.rfile.readline()
                    if data in (b".\r\n", b".\n", b""):
                        break
                    lines.append(data[1:] if data.startswith(b"..") else data)
                name = os.path.join(FOLDER, "%d.eml" % time.time_ns())
                with open(name, "wb") as f:
                    f.write(("X-Sender: %s\r\nX-Recipients: %s\r\n" % (sender, ", ".join(rcpts))).encode())
                    f.writelines(lines)
                self.reply("250 Queued as " + os.path.basename(name))
            elif verb in ("RSET", "NOOP"):
                self.reply("250 OK")
            else:
                self.reply("502 Command not implemented")


if __name__ == "__main__":
    FOLDER = sys.argv[1]
    os.makedirs(FOLDER, exist_ok=True)
    socketserver.ThreadingTCPServer.allow_reuse_address = True
    port = int(sys.argv[2]) if len(sys.argv) > 2 else 2525
    socketserver.ThreadingTCPServer(("127.0.0.1", port), Session).serve_forever()
