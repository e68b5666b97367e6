#!/usr/bin/env python3
"""Stand-in for a phone on a serial port: serves a pseudo-terminal and answers DordaRen's AT
commands the way a modem does (echo, reply, OK) from the profile given on the command line.

    fakephone.py --link COM9 --model C510 --firmware R1HA035 --imei 351234567890123 --langs en,ru

--link makes a symlink to the pty (Mono opens PortName COM9 as the file COM9 in the working
folder). It prints the pty's name, then serves until killed.
"""
import argparse, os, pty, tty

parser = argparse.ArgumentParser()
parser.add_argument('--link', required=True)
parser.add_argument('--model', required=True)
parser.add_argument('--firmware', required=True)
parser.add_argument('--imei', required=True)
parser.add_argument('--langs', required=True, help='comma-separated language codes, e.g. en,ru')
args = parser.parse_args()

replies = {
    'AT+GMM': 'Sony Calvalin ' + args.model,
    'ATI3': 'Sony Calvalin ' + args.model,
    'AT+GMR': args.firmware,
    'AT+CGSN': args.imei,
    'AT+CLAN=?': '+CLAN: (' + args.langs + ')',
}

master, slave = pty.openpty()
tty.setraw(slave)
name = os.ttyname(slave)
if os.path.lexists(args.link):
    os.remove(args.link)
os.symlink(name, args.link)
print(name, flush=True)

pending = b''
while True:
    pending += os.read(master, 1024)
    while b'\r' in pending:
        line, pending = pending.split(b'\r', 1)
        command = line.decode('ascii', 'replace').strip()
        if not command:
            continue
        reply = replies.get(command)
        answer = command + '\r\r\n' + (reply + '\r\n\r\nOK\r\n' if reply is not None else 'ERROR\r\n')
        os.write(master, answer.encode('ascii'))
