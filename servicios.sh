#!/usr/bin/env bash
# Starts what dalneZa needs here, each once: the SQL Server stand-in (stubs/sqlserver, over
# MariaDB), the SMTP server the program sends mail to (Debian's python3-aiosmtpd, which keeps
# each message in the maildir /tmp/dalneza-correo) and, when there is no display, Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
bash stubs/sqlserver/start.sh
if ! (exec 3<>/dev/tcp/127.0.0.1/2525) 2>/dev/null; then
  mkdir -p /tmp/dalneza-correo/cur /tmp/dalneza-correo/new /tmp/dalneza-correo/tmp
  nohup /usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:2525 -c aiosmtpd.handlers.Mailbox /tmp/dalneza-correo >/tmp/dalneza-smtp.log 2>&1 &
  for _ in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/2525) 2>/dev/null && break; sleep 0.2; done
fi
if [ -z "${DISPLAY:-}" ]; then
  if ! pgrep -f "Xvfb :99" >/dev/null; then
    # A lock left by an Xvfb that no longer runs (a copied /tmp) would keep this one from starting.
    rm -f /tmp/.X99-lock /tmp/.X11-unix/X99
    nohup Xvfb :99 -screen 0 1280x1024x24 >/tmp/dalneza-xvfb.log 2>&1 &
  fi
  for _ in $(seq 50); do [ -S /tmp/.X11-unix/X99 ] && break; sleep 0.2; done
  [ -S /tmp/.X11-unix/X99 ] || { echo "servicios.sh: Xvfb :99 did not start, see /tmp/dalneza-xvfb.log" >&2; exit 1; }
fi
