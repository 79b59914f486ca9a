#!/bin/bash
# Builds ZenraVo with its stand-ins and the tests, then runs the tests under Mono (README);
# an argument runs only the test classes whose name matches it (a regular expression).
# Starts its own Xvfb and the local SMTP server for the e-mail tests.
set -o pipefail
root=$(cd "$(dirname "$0")" && pwd)
cd "$root" || exit 1
dotnet build tests/ZenraVo.Tests.vbproj -nologo -v q || exit 1
mkdir -p bin/mail/tmp bin/mail/new bin/mail/cur
# The registration request falls back to the vendor's FTP host when mail fails: it points at this machine.
grep -q "ftp.vendor.example" /etc/hosts || echo "127.0.0.1 ftp.vendor.example" >>/etc/hosts
# The tests' own Xvfb: it picks a free display and writes its number once it accepts clients.
rm -f bin/xvfb.display
Xvfb -displayfd 3 -screen 0 1280x1024x24 3>bin/xvfb.display >/dev/null 2>&1 & xvfb=$!
for i in $(seq 100); do [ -s bin/xvfb.display ] && break; sleep 0.1; done
export DISPLAY=:$(cat bin/xvfb.display)
pkill -f "aiosmtpd -n -l 127.0.0.1:2525"; sleep 0.5
/usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:2525 -c aiosmtpd.handlers.Mailbox "$root/bin/mail" >/dev/null 2>&1 & smtp=$!
bash stubs/Modem/start.sh stop >/dev/null; bash stubs/Modem/start.sh >/dev/null || exit 1
sleep 1
export MONO_CONFIG=$root/bin/Modem/mono-pty.config MONO_IOMAP=all LANG=ru_RU.UTF-8 ALSA_CONFIG_PATH=/usr/share/alsa/alsa.conf:$root/stubs/asound.conf
# A run that hangs gets Mono's dump of its threads (SIGQUIT) after 10 minutes, then is killed.
cd bin && timeout -s QUIT -k 30 600 mono ZenraVo.Tests.exe "$@" 2>&1 | tee ../test.log | grep --line-buffered -v "^Passed: "
rc=$?
cd "$root"; kill $smtp $xvfb 2>/dev/null; bash stubs/Modem/start.sh stop >/dev/null
exit $rc
