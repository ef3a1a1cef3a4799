#!/bin/bash
# Brings up the stand-ins for Windows and the vendor's servers, then runs the given command:
#   bash stubs/run.sh COMMAND [ARGS...]
# Each part is set up once, however often this runs. Needs root (ports 80, 443 and 25,
# /etc/hosts, the certificate store).
set -e

if [ $# -eq 0 ]; then
    echo "usage: bash stubs/run.sh COMMAND [ARGS...]" >&2
    exit 2
fi

STUBS="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
PY=/usr/bin/python3

fail() {
    echo "stubs/run.sh: $*" >&2
    exit 1
}

need() {  # need COMMAND DEBIAN-PACKAGE
    command -v "$1" >/dev/null 2>&1 || fail "command '$1' is missing (Debian package $2)"
}

port_answers() {
    (exec 3<>"/dev/tcp/127.0.0.1/$1") 2>/dev/null
}

need gcc gcc
need openssl openssl
need update-ca-certificates ca-certificates
need cert-sync ca-certificates-mono
need setsid util-linux
need nohup coreutils
[ -x "$PY" ] || fail "$PY is missing (Debian package python3)"
"$PY" -c "import aiosmtpd" 2>/dev/null || fail "Python module aiosmtpd is missing (Debian package python3-aiosmtpd)"

# The log of bin/shutdown and of LockWorkStation in libuser32.so.
export SHUTDOWN_LOG="${SHUTDOWN_LOG:-$STUBS/shutdown.log}"
case "$SHUTDOWN_LOG" in
    /*) ;;
    *) SHUTDOWN_LOG="$PWD/$SHUTDOWN_LOG" ;;
esac

# LockWorkStation from user32.dll: Mono loads libuser32.so from LD_LIBRARY_PATH.
if [ "$STUBS/user32/user32.c" -nt "$STUBS/bin/libuser32.so" ]; then
    gcc -shared -fPIC -o "$STUBS/bin/libuser32.so" "$STUBS/user32/user32.c" \
        || fail "building bin/libuser32.so failed"
fi

# The registry key HKCU\Software\Microsoft\Windows\CurrentVersion\Run that Windows always has.
mkdir -p "$HOME/.mono/registry/CurrentUser/software/microsoft/windows/currentversion/run"

# The vendor's host names point at this machine.
HOSTS_LINE="127.0.0.1 www.vendor.example www.updates.example mail.vendor.example"
if ! grep -qxF "$HOSTS_LINE" /etc/hosts; then
    echo "$HOSTS_LINE" >> /etc/hosts || fail "cannot add the vendor's host names to /etc/hosts (run as root)"
fi

# Update server: update/schaltab.ini and update/changelog.txt over HTTP, and the built program,
# served beside them over HTTPS on port 443 (below).
EXE="$STUBS/../src/bin/Debug/net48/schalt_ab.exe"
if [ -f "$EXE" ] && [ "$EXE" -nt "$STUBS/www/schalt_ab.exe" ]; then
    cp "$EXE" "$STUBS/www/schalt_ab.exe"
fi
if ! port_answers 80; then
    setsid nohup "$PY" -m http.server 80 --bind 127.0.0.1 --directory "$STUBS/www" \
        >>"$STUBS/http.log" 2>&1 </dev/null &
fi

# Mail and download server: a certificate for mail.vendor.example and www.updates.example that
# Mono trusts.
if [ ! -f "$STUBS/vendor.crt" ] || [ ! -f "$STUBS/vendor.key" ]; then
    openssl req -x509 -newkey rsa:2048 -nodes -days 3650 \
        -keyout "$STUBS/vendor.key" -out "$STUBS/vendor.crt" -subj "/CN=www.updates.example" \
        -addext "subjectAltName=DNS:mail.vendor.example,DNS:www.updates.example" \
        >/dev/null 2>&1 || fail "making the servers' certificate failed"
fi
TRUSTED=/usr/local/share/ca-certificates/vendor.example.crt
if ! cmp -s "$STUBS/vendor.crt" "$TRUSTED"; then
    cp "$STUBS/vendor.crt" "$TRUSTED" || fail "cannot copy the certificate to $TRUSTED (run as root)"
    update-ca-certificates >/dev/null 2>&1 || fail "update-ca-certificates failed"
    cert-sync /etc/ssl/certs/ca-certificates.crt >/dev/null || fail "cert-sync failed"
fi
if ! port_answers 25; then
    setsid nohup "$PY" "$STUBS/mailserver.py" >>"$STUBS/mail.log" 2>&1 </dev/null &
fi
if ! port_answers 443; then
    setsid nohup "$PY" "$STUBS/httpsserver.py" >>"$STUBS/http.log" 2>&1 </dev/null &
fi

for i in $(seq 1 100); do
    if port_answers 80 && port_answers 25 && port_answers 443; then
        break
    fi
    [ "$i" -lt 100 ] || fail "the servers do not answer on ports 80, 443 and 25; see stubs/http.log and stubs/mail.log"
    sleep 0.1
done

export PATH="$STUBS/bin:$PATH"
export LD_LIBRARY_PATH="$STUBS/bin${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
exec "$@"
