#!/usr/bin/env bash
# Starts, when they aren't running, the local services the program and the tests use:
# MariaDB (stand-in for SQL Server), the mail servers (scripts/mail.sh) and Xvfb on :99 when there is no display.
set -euo pipefail
cd "$(dirname "$0")/.."
bash db/start.sh
bash scripts/mail.sh 2>/dev/null
if [ -z "${DISPLAY:-}" ] || [ "${DISPLAY}" = ":99" ]; then
  if ! pgrep -f "Xvfb :99" >/dev/null; then
    # -noreset: by default the X server resets when its last client leaves, and a program that opens
    # the display just then can't connect ("Could not open display").
    (Xvfb :99 -screen 0 1280x1024x24 -nolisten tcp -noreset >/dev/null 2>&1 &)
    sleep 1
  fi
fi
