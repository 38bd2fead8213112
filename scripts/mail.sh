#!/usr/bin/env bash
# Starts local mail servers for the mail jobs, when they aren't running: SMTP on 127.0.0.1:2525
# (aiosmtpd, delivering every message into one maildir) and IMAP on 127.0.0.1:143 (dovecot,
# user wincm / password wincm, serving that same maildir).
set -euo pipefail
M=/var/lib/wincm-mail
mkdir -p $M/run $M/home/wincm/Maildir/{cur,new,tmp}
cat > $M/dovecot.conf <<CONF
protocols = imap
listen = 127.0.0.1
base_dir = $M/run
log_path = $M/dovecot.log
ssl = no
disable_plaintext_auth = no
auth_mechanisms = plain login
passdb {
  driver = passwd-file
  args = scheme=PLAIN username_format=%u $M/users
}
userdb {
  driver = static
  args = uid=mail gid=mail home=$M/home/%u
}
mail_location = maildir:~/Maildir
first_valid_uid = 1
CONF
echo "wincm:{PLAIN}wincm" > $M/users
chown -R mail:mail $M/home
chmod 755 $M
if ! (exec 3<>/dev/tcp/127.0.0.1/143) 2>/dev/null; then
  dovecot -c $M/dovecot.conf
fi
if ! (exec 3<>/dev/tcp/127.0.0.1/2525) 2>/dev/null; then
  (setsid runuser -u mail -- /usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:2525 \
     -c aiosmtpd.handlers.Mailbox $M/home/wincm/Maildir >$M/smtp.log 2>&1 &)
fi
for i in $(seq 50); do
  (exec 3<>/dev/tcp/127.0.0.1/2525) 2>/dev/null && (exec 3<>/dev/tcp/127.0.0.1/143) 2>/dev/null && exit 0
  sleep 0.2
done
echo "mail servers did not start" >&2; exit 1
