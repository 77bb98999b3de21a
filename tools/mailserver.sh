#!/bin/bash
# Starts a local Dovecot on 127.0.0.1 for trying and testing the program: POP3 110, IMAP 143,
# POP3S 995 and IMAPS 993 (self-signed certificate made here). User "test", password "test".
# Maildirs live under $MAIL_DIR (default /tmp/bounce-mail). Running it again is harmless.
set -e
DIR="${MAIL_DIR:-/tmp/bounce-mail}"
if ! command -v dovecot >/dev/null; then
  apt-get install -y -qq dovecot-imapd dovecot-pop3d >/dev/null
fi
if pgrep -f "dovecot -c $DIR/dovecot.conf" >/dev/null; then
  exit 0
fi
mkdir -p "$DIR/home" "$DIR/run" "$DIR/state"
chmod 755 "$DIR"
[ -f "$DIR/key.pem" ] || openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj /CN=localhost \
  -keyout "$DIR/key.pem" -out "$DIR/cert.pem" 2>/dev/null
echo "test:{PLAIN}test" > "$DIR/passwd"
chown -R mail:mail "$DIR/home"
cat > "$DIR/dovecot.conf" <<CONF
base_dir = $DIR/run
state_dir = $DIR/state
log_path = $DIR/dovecot.log
protocols = imap pop3
listen = 127.0.0.1
ssl = yes
ssl_cert = <$DIR/cert.pem
ssl_key = <$DIR/key.pem
disable_plaintext_auth = no
auth_mechanisms = plain login
first_valid_uid = 1
auth_failure_delay = 0
mail_location = maildir:$DIR/home/%u/Maildir
pop3_uidl_format = %08Xu%08Xv
passdb {
  driver = passwd-file
  args = scheme=PLAIN username_format=%u $DIR/passwd
}
userdb {
  driver = static
  args = uid=mail gid=mail home=$DIR/home/%u
}
service imap-login {
  inet_listener imap {
    port = 143
  }
  inet_listener imaps {
    port = 993
    ssl = yes
  }
}
service pop3-login {
  inet_listener pop3 {
    port = 110
  }
  inet_listener pop3s {
    port = 995
    ssl = yes
  }
}
CONF
service dovecot stop >/dev/null 2>&1 || true
dovecot -c "$DIR/dovecot.conf" </dev/null >/dev/null 2>&1
for i in $(seq 50); do
  (exec 3<>/dev/tcp/127.0.0.1/143) 2>/dev/null && exit 0
  sleep 0.2
done
echo "dovecot did not start; see $DIR/dovecot.log" >&2
exit 1
