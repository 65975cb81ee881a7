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
export FTP_ROOT=$(mktemp -d)
empty=$(mktemp -d) home=$(mktemp -d) banner=$(mktemp) display=$(mktemp)
seq -f "Welcome, line %g of a banner longer than one read of a reply." 5 > "$banner"
chmod 755 "$FTP_ROOT"
mkdir "$FTP_ROOT/pub"
chown ftp "$FTP_ROOT/pub"
# Xvfb takes the first free display and writes its number once it can be reached.
Xvfb -displayfd 3 -nolisten tcp 3>"$display" >/dev/null 2>&1 &
xvfb=$!
vsftpd "$PWD/vsftpd.conf" -oanon_root="$FTP_ROOT" -osecure_chroot_dir="$empty" -obanner_file="$banner" &
ftpd=$!
trap 'kill $xvfb $ftpd 2>/dev/null; wait; rm -rf "$FTP_ROOT" "$empty" "$home" "$banner" "$display"' EXIT
sleep 2
while [ ! -s "$display" ]; do kill -0 $xvfb; sleep 1; done
export DISPLAY=:$(cat "$display")
kill -0 $xvfb $ftpd
dotnet build kissftp2.Tests.vbproj
# The tests run in an empty home: Mono's dialogs open at the folder they last used, and where that
# folder is gone they stop on a message box.
DOTNET_CLI_HOME=$HOME HOME=$home dotnet test kissftp2.Tests.vbproj --no-build --logger "console;verbosity=normal"
