#!/bin/bash
# Points sRetailor's runs and tests at this machine.
# - The printer: CUPS with a PDF queue named PDF, the printer that the CompanyName row of src/Database.sql names. Each
#   print job ends as a PDF file in $HOME/PDF.
# - Mail: Debian's postfix takes SMTP on 127.0.0.1:25 for any address and hands every mail to Debian's dovecot (LMTP on
#   127.0.0.1:24), which files it in the Maildir /var/mail/vhosts/<domain>/<user>/ and serves it over plain POP3 on
#   127.0.0.1:110 (login <user>@<domain>, any password). No TLS: the settings below turn SmtpSsl/PopSsl off. Each start
#   empties the mailboxes.
# - The update notice: um1.txt beside each config named, announcing this version, so no update is shown.
# Usage: bash .ci/services.sh [EXE.config ...] -- each config named gets the applicationSettings that point My.Settings'
# SmtpHost/SmtpPort/SmtpSsl, PopHost/PopPort/PopSsl and UpdateUrl at these (the file is made if missing).
set -e
command -v cupsd >/dev/null && [ -e /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd ] ||
  DEBIAN_FRONTEND=noninteractive apt-get install -y cups printer-driver-cups-pdf >/dev/null
lpstat -r 2>/dev/null | grep -q 'is running' || cupsd
for i in $(seq 50); do lpstat -r 2>/dev/null | grep -q 'is running' && break; sleep 0.2; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -E -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
command -v postfix >/dev/null && [ -x /usr/lib/dovecot/lmtp ] && [ -x /usr/lib/dovecot/pop3 ] || {
  echo "postfix postfix/main_mailer_type select No configuration" | debconf-set-selections
  apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y --no-install-recommends postfix dovecot-pop3d dovecot-lmtpd >/dev/null
}
rm -rf /var/mail/vhosts && mkdir -p /var/mail/vhosts && chown mail:mail /var/mail/vhosts

echo '/./ OK' > /etc/postfix/sretailor_domains
cat > /etc/postfix/main.cf <<'CF'
compatibility_level = 3.6
myhostname = localhost.localdomain
mydestination =
inet_interfaces = loopback-only
inet_protocols = ipv4
mynetworks = 127.0.0.0/8
smtpd_banner = $myhostname ESMTP
maillog_file = /var/log/postfix.log
virtual_mailbox_domains = regexp:/etc/postfix/sretailor_domains
virtual_mailbox_maps = regexp:/etc/postfix/sretailor_domains
virtual_transport = lmtp:inet:127.0.0.1:24
alias_maps =
alias_database =
CF
postfix stop >/dev/null 2>&1 || true
postfix start

cat > /etc/dovecot/sretailor-pop3.conf <<'CF'
protocols = pop3 lmtp
listen = 127.0.0.1
base_dir = /run/dovecot-sretailor
log_path = /var/log/dovecot-sretailor.log
ssl = no
disable_plaintext_auth = no
auth_mechanisms = plain login
first_valid_uid = 8
mail_location = maildir:~
pop3_uidl_format = %08Xu%08Xv
passdb {
  driver = static
  args = nopassword=y
}
service lmtp {
  inet_listener lmtp {
    address = 127.0.0.1
    port = 24
  }
}
userdb {
  driver = static
  args = uid=8 gid=8 home=/var/mail/vhosts/%d/%n
}
CF
dovecot -c /etc/dovecot/sretailor-pop3.conf stop >/dev/null 2>&1 || true
sleep 1
dovecot -c /etc/dovecot/sretailor-pop3.conf </dev/null >/dev/null 2>>/var/log/dovecot-sretailor.log

mail='<configSections><sectionGroup name="applicationSettings" type="System.Configuration.ApplicationSettingsGroup, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089"><section name="sRetailor.My.MySettings" type="System.Configuration.ClientSettingsSection, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089" requirePermission="false" /></sectionGroup></configSections><applicationSettings><sRetailor.My.MySettings><setting name="SmtpHost" serializeAs="String"><value>127.0.0.1</value></setting><setting name="SmtpPort" serializeAs="String"><value>25</value></setting><setting name="SmtpSsl" serializeAs="String"><value>False</value></setting><setting name="PopHost" serializeAs="String"><value>127.0.0.1</value></setting><setting name="PopPort" serializeAs="String"><value>110</value></setting><setting name="PopSsl" serializeAs="String"><value>False</value></setting><setting name="UpdateUrl" serializeAs="String"><value>URL</value></setting></sRetailor.My.MySettings></applicationSettings>'
for cfg in "$@"; do
  [ -f "$cfg" ] || printf '<?xml version="1.0" encoding="utf-8"?>\n<configuration>\n</configuration>\n' > "$cfg"
  notice=$(cd "$(dirname "$cfg")" && pwd)/um1.txt
  echo "sRetailor|1.0.0||||" > "$notice"
  grep -q sRetailor.My.MySettings "$cfg" || sed -i "0,/<configuration>/s#<configuration>#&${mail/URL/file://$notice}#" "$cfg"
done
