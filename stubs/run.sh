#!/usr/bin/env bash
# Runs a command (the program, or the tests) with the stand-ins of this folder beside it:
# the serial link to the printer's stand-in (stubs/printer), a second serial link on which nothing
# answers, and Debian's FTP server serving a copy of stubs/updates as the update server.
# Usage, from the project's root, as root: stubs/run.sh COMMAND...
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
export SLIDE_STATE=${SLIDE_STATE:-/tmp/slidecontrol}
export SLIDE_STUBS="$here"
rm -rf "$SLIDE_STATE" && mkdir -p "$SLIDE_STATE"
pids=()
# The tests may stop the update server and start it anew: its process is the one in ftp.pid.
trap 'kill "${pids[@]}" $(cat "$SLIDE_STATE/ftp.pid" 2>/dev/null) 2>/dev/null || true' EXIT

# The update server's host names point at this machine.
grep -q " updates.example" /etc/hosts ||
  echo "127.0.0.1 updates.example www.updates.example printer-vendor.example www.printer-vendor.example" >> /etc/hosts

# Mono's SerialPort sets DTR/RTS, which a pseudo-terminal lacks: MonoPosixHelper's set_signal
# is mapped to libc's abs, which returns success; every other function stays where it was.
sed 's|</configuration>|<dllmap dll="MonoPosixHelper"><dllentry dll="libc.so.6" name="set_signal" target="abs"/></dllmap><dllmap dll="MonoPosixHelper" target="libMonoPosixHelper.so"/></configuration>|' \
  /etc/mono/config > "$SLIDE_STATE/mono.config"
export MONO_CONFIG="$SLIDE_STATE/mono.config" MONO_IOMAP=all

if [ -z "${DISPLAY:-}" ]; then
  Xvfb :99 -screen 0 1280x800x24 >/dev/null 2>&1 & pids+=($!)
  export DISPLAY=:99
fi

# The program opens ttyUSB0, the printer's stand-in ttyUSB1; nothing answers on ttyUSB2/ttyUSB3.
socat pty,raw,echo=0,link=/dev/ttyUSB0 pty,raw,echo=0,link=/dev/ttyUSB1 & pids+=($!)
socat pty,raw,echo=0,link=/dev/ttyUSB2 pty,raw,echo=0,link=/dev/ttyUSB3 & pids+=($!)
dotnet build -nologo -v q "$here/printer" >/dev/null
for i in $(seq 50); do [ -e /dev/ttyUSB1 ] && [ -e /dev/ttyUSB3 ] && break; sleep 0.1; done
mono "$here/printer/bin/Debug/net48/PrinterStub.exe" /dev/ttyUSB1 --log "$SLIDE_STATE/printer.log" & pids+=($!)

# The update server: user FTP_USER, password FTP_PASSWORD, on a copy of stubs/updates.
cp -r "$here/updates" "$SLIDE_STATE/ftp"
mkdir -p "$SLIDE_STATE/ftp/winControl/SlideControl/Upload"
/usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p 21 -u FTP_USER -P FTP_PASSWORD -d "$SLIDE_STATE/ftp" -w \
  >"$SLIDE_STATE/ftp.log" 2>&1 &
echo $! > "$SLIDE_STATE/ftp.pid"
sleep 1

"$@"
