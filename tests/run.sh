#!/usr/bin/env bash
# Builds and runs all tests. Starts what they use on this machine and stops it again: an X
# display, a mail server (aiosmtpd, 127.0.0.1:2525) and an update server (127.0.0.1:8099).
set -eu
cd "$(dirname "$0")/.."
work=$(mktemp -d)
trap 'kill $(jobs -p) 2>/dev/null; rm -rf "$work"' EXIT
Xvfb :99 -screen 0 1024x768x24 >/dev/null 2>&1 &
/usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:2525 -c aiosmtpd.handlers.Mailbox "$work/mail" &
mkdir "$work/updates" && echo update > "$work/updates/IxleTra11.exe"
/usr/bin/python3 -m http.server 8099 --bind 127.0.0.1 --directory "$work/updates" >/dev/null 2>&1 &
sleep 2
DISPLAY=:99 MONO_IOMAP=all IXLETRA_MAILDIR="$work/mail" dotnet test tests --blame-hang-timeout 5m "$@"
