#!/usr/bin/env bash
# Starts the local servers the program and the tests use, all on 127.0.0.1, and leaves them running in the background.
# usage: source scripts/services.sh [run-folder]   (sets the ports as variables; call stop_services to end them)
RUN_DIR=${1:-$PWD/run}
mkdir -p "$RUN_DIR"
SERVICE_PIDS=""

# --- SQL Server stand-in (stubs/SqlServer) ---

# --- FTP server (python3-pyftpdlib) ---

# --- HTTP server (python3 -m http.server) ---

# --- SMTP server (python3-aiosmtpd) ---
# Debian's aiosmtpd (hence /usr/bin/python3) keeps every mail it receives as a file in the Maildir $RUN_DIR/mail/new.
SMTP_PORT=${SMTP_PORT:-8025}
mkdir -p "$RUN_DIR/mail/new" "$RUN_DIR/mail/cur" "$RUN_DIR/mail/tmp"
/usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:$SMTP_PORT -c aiosmtpd.handlers.Mailbox "$RUN_DIR/mail" > "$RUN_DIR/smtp.log" 2>&1 &
SERVICE_PIDS="$SERVICE_PIDS $!"

# --- licence and registry web service stand-in (stubs/LicenceServer) ---
# It always refuses a licence; every call it answers is logged in $RUN_DIR/licence.log.
LICENCE_PORT=${LICENCE_PORT:-8731}
_licence_exe="$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)/bin/LicenceServer/LicenceServer.exe"
[ -f "$_licence_exe" ] || dotnet build "$(dirname "$_licence_exe")/../../stubs/LicenceServer/LicenceServer.vbproj" -nologo -v:q >/dev/null
mono "$_licence_exe" $LICENCE_PORT > "$RUN_DIR/licence.log" 2>&1 &
SERVICE_PIDS="$SERVICE_PIDS $!"
for _p in $SMTP_PORT $LICENCE_PORT; do
  for _i in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/$_p) 2>/dev/null && break; sleep 0.2; done
done

stop_services() { [ -n "$SERVICE_PIDS" ] && kill $SERVICE_PIDS 2>/dev/null; true; }
