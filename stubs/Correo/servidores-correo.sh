#!/usr/bin/env bash
# Mail servers for the program's mail jobs (sending documents by SMTP, receiving orders by POP3), on 127.0.0.1.
# Not a stand-in: Debian's own servers, started with a private configuration:
#   SMTP: python3-aiosmtpd (its Mailbox handler stores every message it accepts in DIR/Maildir),
#   POP3: dovecot-pop3d, serving that Maildir to the user "pedidos" (password "pedidos").
# Usage: servidores-correo.sh start DIR [SMTP_PORT] [POP3_PORT]   |   servidores-correo.sh stop DIR
# Needs: apt-get install python3-aiosmtpd dovecot-pop3d (run as root: dovecot reads mail as the user "mail").
set -u
orden=${1:-}; dir=${2:-}; smtp=${3:-2525}; pop3=${4:-1110}
[ -n "$orden" ] && [ -n "$dir" ] || { echo "uso: $0 start|stop DIR [SMTP] [POP3]" >&2; exit 2; }
if [ "$orden" = stop ]; then
  [ -f "$dir/smtp.pid" ] && kill "$(cat "$dir/smtp.pid")" 2>/dev/null
  [ -f "$dir/dovecot.conf" ] && /usr/sbin/dovecot -c "$dir/dovecot.conf" stop 2>/dev/null
  exit 0
fi
mkdir -p "$dir/Maildir/new" "$dir/Maildir/cur" "$dir/Maildir/tmp" "$dir/run" "$dir/state"
chown -R mail:mail "$dir/Maildir" "$dir/state"
chmod -R 0777 "$dir/Maildir"
echo "pedidos:{PLAIN}pedidos" > "$dir/usuarios"
cat > "$dir/dovecot.conf" <<CONF
protocols = pop3
listen = 127.0.0.1
base_dir = $dir/run
state_dir = $dir/state
log_path = $dir/dovecot.log
ssl = no
disable_plaintext_auth = no
auth_mechanisms = plain
first_valid_uid = 8
mail_location = maildir:$dir/Maildir
pop3_uidl_format = %08Xu%08Xv
passdb {
  driver = passwd-file
  args = scheme=PLAIN username_format=%u $dir/usuarios
}
userdb {
  driver = static
  args = uid=mail gid=mail home=$dir
}
service pop3-login {
  inet_listener pop3 {
    address = 127.0.0.1
    port = $pop3
  }
}
service imap-login {
  inet_listener imap {
    port = 0
  }
}
CONF
/usr/sbin/dovecot -c "$dir/dovecot.conf" < /dev/null > "$dir/dovecot.out" 2>&1 || { cat "$dir/dovecot.out" >&2; exit 1; }
/usr/bin/python3 -m aiosmtpd -n -l "127.0.0.1:$smtp" -c aiosmtpd.handlers.Mailbox "$dir/Maildir" < /dev/null > "$dir/smtp.log" 2>&1 &
echo $! > "$dir/smtp.pid"
for p in "$smtp" "$pop3"; do
  for _ in $(seq 1 50); do (echo > /dev/tcp/127.0.0.1/$p) 2>/dev/null && break; sleep 0.2; done
done
