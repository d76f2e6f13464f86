#!/bin/bash
# Stand-ins for the registry holder's services used by the card export, all on 127.0.0.1:
#   FTP  2121  Debian's python3-pyftpdlib, user card/card, home $STATE/ftp (writable)
#   SMTP 2525  Debian's python3-aiosmtpd, received messages in the maildir $STATE/smtp
#   IMAP 1143  Debian's dovecot-imapd (dovecot.conf here), user card/card, mailboxes in $STATE/imap (Sent: $STATE/imap/card/.Sent)
#   HTTP 8765  the update feed www/ here, and the settings service: CardSettings.xml here, encrypted as
#              FileUtils.SimpleDecrypt reads it (TripleDES ECB PKCS7, key MD5 of the card's EncryptionKey
#              "local-key", base64), zipped as http://127.0.0.1:8765/CardSettings.zip
# Usage: stubs/servers/start.sh        (re)starts them all; safe to run again
#        stubs/servers/start.sh stop   stops them (as does stop.sh)
# $STATE is $ESTATECARD_SERVERS, default /tmp/estatecard-servers.
set -e
here=$(cd "$(dirname "$0")" && pwd)
state=${ESTATECARD_SERVERS:-/tmp/estatecard-servers}
py=/usr/bin/python3
key=local-key

up() { (exec 3<>/dev/tcp/127.0.0.1/$1) 2>/dev/null; }

stop() {
    [ -f "$state/dovecot/dovecot.conf" ] && dovecot -c "$state/dovecot/dovecot.conf" stop 2>/dev/null || true
    for f in "$state"/*.pid; do
        [ -f "$f" ] || continue
        kill "$(cat "$f")" 2>/dev/null || true
        rm -f "$f"
    done
    for port in 2121 2525 1143 8765; do
        for i in $(seq 50); do up $port || break; sleep 0.1; done
    done
}

stop
[ "$1" = stop ] && exit 0

mkdir -p "$state"/{ftp,smtp/tmp,smtp/new,smtp/cur,imap,http,dovecot/run,dovecot/state}

bg() { # name, command...
    local name=$1; shift
    setsid "$@" >"$state/$name.log" 2>&1 </dev/null &
    echo $! >"$state/$name.pid"
}

bg ftp $py -m pyftpdlib -i 127.0.0.1 -p 2121 -w -d "$state/ftp" -u card -P card
bg smtp $py -m aiosmtpd -n -l 127.0.0.1:2525 -c aiosmtpd.handlers.Mailbox "$state/smtp"

sed "s|@STATE@|$state|g" "$here/dovecot.conf" >"$state/dovecot/dovecot.conf"
echo 'card:{PLAIN}card' >"$state/dovecot/users"
chown mail:mail "$state/imap"
dovecot -c "$state/dovecot/dovecot.conf"

cp -r "$here/www/." "$state/http/"
openssl enc -des-ede -K "$(printf %s "$key" | md5sum | cut -c1-32)" -a -A -in "$here/CardSettings.xml" -out "$state/CardSettings.xml"
$py -c 'import sys, zipfile; zipfile.ZipFile(sys.argv[1], "w").write(sys.argv[2], "CardSettings.xml")' "$state/http/CardSettings.zip" "$state/CardSettings.xml"
bg http $py -m http.server 8765 --bind 127.0.0.1 --directory "$state/http"

for port in 2121 2525 1143 8765; do
    for i in $(seq 100); do up $port && break; sleep 0.1; done
    up $port || { echo "server on 127.0.0.1:$port did not start; logs in $state" >&2; exit 1; }
done
echo "servers up on 127.0.0.1: ftp 2121, smtp 2525, imap 1143, settings http://127.0.0.1:8765/CardSettings.zip (state in $state)"
