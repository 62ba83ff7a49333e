#!/usr/bin/env bash
# Builds the three programs and the stand-ins, starts what the tests need (an Xvfb display when there
# is no DISPLAY, CUPS with its PDF printer, the SQL Server stand-in on a port of its own with a fresh
# data folder, an SMTP server that keeps each message in a folder, the SMS modem stand-in) and runs all
# tests.
set -eu
cd "$(dirname "$0")"
export MONO_IOMAP=all LANG=fi_FI
dotnet build Korjaamo.slnx

work=$(mktemp -d)
pids=()
cleanup() { for p in "${pids[@]}"; do kill "$p" 2>/dev/null && wait "$p" 2>/dev/null || true; done; rm -rf "$work"; }
trap cleanup EXIT

if [ -z "${DISPLAY:-}" ]; then
  # -noreset: the server would reset whenever its last client goes, refusing a test that connects then.
  Xvfb :78 -screen 0 1280x1024x24 -noreset >/dev/null 2>&1 & pids+=($!)
  export DISPLAY=:78
  for _ in $(seq 50); do [ -S /tmp/.X11-unix/X78 ] && break; sleep 0.2; done
fi

# Printing: CUPS, with Debian's PDF printer (cups-pdf, writing to ~/PDF) as the default printer.
if ! LC_ALL=C lpstat -r 2>/dev/null | grep -q "is running"; then
  cupsd -f & pids+=($!)
  for _ in $(seq 50); do LC_ALL=C lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.2; done
fi
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
lpadmin -d PDF

export VALRAZO_TEST_SQL_PORT=${VALRAZO_TEST_SQL_PORT:-14331}
dotnet bin/stubs/SqlServer/SqlServer.dll --port "$VALRAZO_TEST_SQL_PORT" --data "$work/sql" >"$work/sql.log" 2>&1 & pids+=($!)
for _ in $(seq 50); do (exec 3<>"/dev/tcp/127.0.0.1/$VALRAZO_TEST_SQL_PORT") 2>/dev/null && break; sleep 0.2; done

# Mail: Debian's aiosmtpd on loopback, each message a file in the Maildir $VALRAZO_TEST_SMTP_DIR/new.
export VALRAZO_TEST_SMTP_PORT=${VALRAZO_TEST_SMTP_PORT:-14332} VALRAZO_TEST_SMTP_DIR=$work/mail
/usr/bin/python3 -m aiosmtpd -n -l "127.0.0.1:$VALRAZO_TEST_SMTP_PORT" -c aiosmtpd.handlers.Mailbox "$VALRAZO_TEST_SMTP_DIR" >"$work/smtp.log" 2>&1 & pids+=($!)
# The SMS modem stand-in on a pseudo-terminal, linked as COM1 in a folder of its own; its serial lines
# are loaded into the programs that the tests start (LD_PRELOAD).
mkdir "$work/modem"
export VALRAZO_TEST_MODEM=$work/modem/COM1 VALRAZO_TEST_MODEM_LOG=$work/modem.log
/usr/bin/python3 stubs/Modem/modem.py "$VALRAZO_TEST_MODEM" "$VALRAZO_TEST_MODEM_LOG" & pids+=($!)
for _ in $(seq 50); do (exec 3<>"/dev/tcp/127.0.0.1/$VALRAZO_TEST_SMTP_PORT") 2>/dev/null && [ -e "$VALRAZO_TEST_MODEM" ] && break; sleep 0.2; done

LD_PRELOAD=$PWD/bin/stubs/Modem/libptyserial.so dotnet test Korjaamo.slnx --no-build
