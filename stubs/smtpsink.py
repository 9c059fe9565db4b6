#!/usr/bin/env python3
"""SMTP sink for MelneNix runs (a stand-in for the outgoing mail server, written for MelneNix).

Listens on 127.0.0.1 (port from the first argument, default 2525), accepts any login (AUTH PLAIN or
LOGIN, no TLS) and any mail, and prints each message it receives to standard output:
    === MAIL FROM:<sender> RCPT TO:<a>,<b> AUTH:<user>
    <the message as sent: headers, body, attachments in MIME>
    === END
Only the Python standard library is used.
"""
import base64
import socketserver
import sys


class Session(socketserver.StreamRequestHandler):
    def reply(self, text):
        self.wfile.write((text + "\r\n").encode())

    def line(self):
        raw = self.rfile.readline()
        if not raw:
            raise EOFError
        return raw.decode("utf-8", "replace").rstrip("\r\n")

    def handle(self):
        try:
            self.talk()
        except (EOFError, ConnectionError):
            pass

    def talk(self):
        sender, rcpts, user = "", [], ""
        self.reply("220 127.0.0.1 MelneNix SMTP sink")
        while True:
            cmd = self.line()
            verb = cmd[:4].upper()
            if verb in ("EHLO", "HELO"):
                self.reply("250-127.0.0.1\r\n250-AUTH PLAIN LOGIN\r\n250 8BITMIME" if verb == "EHLO" else "250 127.0.0.1")
            elif verb == "AUTH":
                parts = cmd.split()
                if parts[1].upper() == "PLAIN":
                    if len(parts) < 3:
                        self.reply("334 ")
                        parts.append(self.line())
                    user = base64.b64decode(parts[2]).split(b"\0")[1].decode()
                else:
                    self.reply("334 VXNlcm5hbWU6")
                    user = base64.b64decode(parts[2] if len(parts) > 2 else self.line()).decode()
                    self.reply("334 UGFzc3dvcmQ6")
                    self.line()
                self.reply("235 2.7.0 Authentication successful")
            elif verb == "MAIL":
                sender, rcpts = cmd[10:].strip(), []
                self.reply("250 OK")
            elif verb == "RCPT":
                rcpts.append(cmd[8:].strip())
                self.reply("250 OK")
            elif verb == "DATA":
                self.reply("354 End data with <CR><LF>.<CR><LF>")
                lines = []
                while True:
                    data = self.line()
                    if data == ".":
                        break
                    lines.append(data[1:] if data.startswith("..") else data)
                print("=== MAIL FROM:%s RCPT TO:%s AUTH:%s" % (sender, ",".join(rcpts), user))
                print("\n".join(lines))
                print("=== END", flush=True)
                self.reply("250 OK: message accepted")
            elif verb == "QUIT":
                self.reply("221 Bye")
                return
            elif verb in ("RSET", "NOOP"):
                self.reply("250 OK")
            else:
                self.reply("502 Command not implemented")


if __name__ == "__main__":
    port = int(sys.argv[1]) if len(sys.argv) > 1 else 2525
    socketserver.ThreadingTCPServer.allow_reuse_address = True
    with socketserver.ThreadingTCPServer(("127.0.0.1", port), Session) as server:
        print("SMTP sink listening on 127.0.0.1:%d" % port, flush=True)
        server.serve_forever()
