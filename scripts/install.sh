#!/usr/bin/env bash
# Installs the Debian packages the build, the tests and the program need (Mono, Xvfb, MariaDB, mail servers).
set -euo pipefail
pkgs="mono-runtime mono-devel libmono-system-windows-forms4.0-cil libmono-system-data4.0-cil xvfb
mariadb-server fonts-liberation dovecot-imapd python3-aiosmtpd poppler-utils"
need=""
for p in $pkgs; do dpkg -s "$p" >/dev/null 2>&1 || need="$need $p"; done
if [ -n "$need" ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $need >/dev/null
fi
