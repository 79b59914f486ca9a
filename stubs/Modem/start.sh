#!/bin/bash
# Starts the USB modem stand-in (bin/Modem/Modem.exe, see Modem.vb) behind a pseudo-terminal made
# by socat, in the background, and prints the port name to choose in ZenraVo.
#   bash stubs/Modem/start.sh [port]    port defaults to /dev/ttyUSB7 (Mono lists /dev/ttyS*,
#                                       /dev/ttyUSB*, /dev/ttyACM*; /dev needs root)
#   bash stubs/Modem/start.sh stop      stops it (kills the socat whose pid is in bin/Modem/socat.pid)
# Debian's Mono 6.8 cannot open a pseudo-terminal as a SerialPort (it sets DTR with an ioctl that
# ptys refuse), so this also writes bin/Modem/mono-pty.config: Debian's /etc/mono/config with those
# two calls mapped to a harmless libc function. Run ZenraVo with MONO_CONFIG set to that file.
set -e
here=$(cd "$(dirname "$0")" && pwd)
out=$(cd "$here/../.." && pwd)/bin/Modem
port=${1:-/dev/ttyUSB7}
if [ "$port" = stop ]; then
  [ -f "$out/socat.pid" ] && kill "$(cat "$out/socat.pid")" 2>/dev/null && echo stopped
  rm -f "$out/socat.pid"
  exit 0
fi
if [ -f "$out/socat.pid" ] && kill -0 "$(cat "$out/socat.pid")" 2>/dev/null; then
  echo "already running (pid $(cat "$out/socat.pid")); stop it first: bash $0 stop" >&2; exit 1
fi
command -v socat >/dev/null || apt-get install -y socat >/dev/null
[ -f "$out/Modem.exe" ] || dotnet build "$here/Modem.vbproj" -nologo -v q >/dev/null
sed 's#^\([[:space:]]*<dllmap dll="MonoPosixHelper" target=.*\)$#\t<dllmap dll="MonoPosixHelper" os="!windows">\n\t\t<dllentry dll="libc.so.6" name="set_signal" target="sched_yield"/>\n\t\t<dllentry dll="libc.so.6" name="get_signals" target="sched_yield"/>\n\t</dllmap>\n\1#' /etc/mono/config > "$out/mono-pty.config"
TERM=dumb nohup socat PTY,link="$port",raw,echo=0 EXEC:"mono $out/Modem.exe",pty,raw,echo=0 </dev/null >/dev/null 2>>"$out/Modem.log" &
echo $! > "$out/socat.pid"
for i in $(seq 50); do [ -e "$port" ] && break; sleep 0.1; done
[ -e "$port" ] || { echo "socat did not start, see $out/Modem.log" >&2; exit 1; }
echo "$port"
