#!/usr/bin/env python3
# Stand-in for a GSM modem on a serial port (a device, not rebuilt): a pseudo-terminal that answers
# the AT commands that ValraZo's SMS.SMSCOMMS sends and keeps what it was sent.
#   python3 modem.py LINK LOG
# LINK is made a symbolic link to the pseudo-terminal: Mono opens SerialPort("COM4") as the path
# COM4 in the program's working folder, so LINK is COM<n> there. Every command line, and every
# message as "number: text", is appended to LOG.
import os, pty, sys, tty

link, log = sys.argv[1], sys.argv[2]
master, slave = pty.openpty()  # the slave stays open here too, so the program may close and reopen it
tty.setraw(slave)
if os.path.lexists(link):
    os.remove(link)
os.symlink(os.ttyname(slave), link)


def keep(line):
    with open(log, "a", encoding="utf-8") as f:
        f.write(line + "\n")


def answer(text):
    os.write(master, text.encode("latin-1"))


data, number, sent = b"", None, 0
while True:
    data += os.read(master, 1024)
    while True:
        if number is None:  # command mode: lines end with CR
            if b"\r" not in data:
                break
            line, data = data.split(b"\r", 1)
            command = line.decode("latin-1").strip()
            if not command:
                continue
            keep(command)
            if command.upper() in ("AT", "AT+CMGF=1"):
                answer("\r\nOK\r\n")
            elif command.upper().startswith("AT+CMGS="):
                number = command[8:].strip('"')
                answer("\r\n> ")
            else:
                answer("\r\nERROR\r\n")
        else:  # the message text ends with Ctrl-Z
            if b"\x1a" not in data:
                break
            text, data = data.split(b"\x1a", 1)
            sent += 1
            keep(number + ": " + text.decode("latin-1"))
            answer("\r\n+CMGS: %d\r\n\r\nOK\r\n" % sent)
            number = None
