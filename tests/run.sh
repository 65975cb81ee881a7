#!/usr/bin/env bash
# The project's test command: installs what the tests need, builds, starts Xvfb and a real vsftpd
# on 127.0.0.1:21 with tests/vsftpd.conf, runs the tests and stops what it started.
set -eu
cd "$(dirname "$0")"
packages="mono-devel libmono-system-windows-forms4.0-cil xvfb xdg-utils vsftpd"
if ! dpkg -s $packages >/dev/null 2>&1; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $packages >/dev/null
fi
export FTP_ROOT=$(mktemp -d) DISPLAY=:97
empty=$(mktemp -d) banner=$(mktemp)
seq -f "Welcome, line %g of a banner longer than one read of a reply." 5 > "$banner"
chmod 755 "$FTP_ROOT"
mkdir "$FTP_ROOT/pub"
chown ftp "$FTP_ROOT/pub"
Xvfb $DISPLAY -nolisten tcp >/dev/null 2>&1 &
xvfb=$!
vsftpd "$PWD/vsftpd.conf" -oanon_root="$FTP_ROOT" -osecure_chroot_dir="$empty" -obanner_file="$banner" &
ftpd=$!
trap 'kill $xvfb $ftpd 2>/dev/null; wait; rm -rf "$FTP_ROOT" "$empty" "$banner"' EXIT
sleep 2
kill -0 $xvfb $ftpd
dotnet test kissftp2.Tests.vbproj --logger "console;verbosity=normal"
