#!/usr/bin/env bash
# Starts, when they aren't running, the local services the program and the tests use:
# MariaDB (stand-in for SQL Server), the mail servers (scripts/mail.sh) and Xvfb on :99 when there is no display.
set -euo pipefail
cd "$(dirname "$0")/.."
bash db/start.sh
bash scripts/mail.sh 2>/dev/null
if [ -z "${DISPLAY:-}" ] || [ "${DISPLAY}" = ":99" ]; then
  if ! pgrep -f "Xvfb :99" >/dev/null; then
    (Xvfb :99 -screen 0 1280x1024x24 -nolisten tcp >/dev/null 2>&1 &)
    sleep 1
  fi
fi
