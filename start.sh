#!/bin/bash
# Starts ZenraVo under Mono with its stand-ins (README): the local SMTP server, the USB modem
# on a pseudo-terminal and the tuner's station file in bin/. Build first: dotnet build src/ZenraVo.vbproj
root=$(cd "$(dirname "$0")" && pwd)
cd "$root/bin" || exit 1
mkdir -p mail/tmp mail/new mail/cur
# The registration request falls back to the vendor's FTP host when mail fails: it points at this machine.
grep -q "ftp.vendor.example" /etc/hosts || echo "127.0.0.1 ftp.vendor.example" >>/etc/hosts
[ -f BeholdTV.txt ] || cp "$root/stubs/user32/BeholdTV.txt" .
if ! (exec 3<>/dev/tcp/127.0.0.1/2525) 2>/dev/null; then
  nohup /usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:2525 -c aiosmtpd.handlers.Mailbox "$PWD/mail" >smtp.log 2>&1 &
fi
[ -f Modem/socat.pid ] && kill -0 "$(cat Modem/socat.pid)" 2>/dev/null || bash "$root/stubs/Modem/start.sh" >/dev/null
export MONO_IOMAP=all MONO_CONFIG="$PWD/Modem/mono-pty.config" LANG=ru_RU.UTF-8 \
       ALSA_CONFIG_PATH=/usr/share/alsa/alsa.conf:$root/stubs/asound.conf
exec mono ZenraVo.exe "$@"
