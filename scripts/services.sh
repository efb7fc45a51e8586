#!/usr/bin/env bash
# Starts the local servers the program and the tests use, all on 127.0.0.1, and leaves them running in the background.
# usage: source scripts/services.sh [run-folder]   (sets the ports as variables; call stop_services to end them)
RUN_DIR=${1:-$PWD/run}
mkdir -p "$RUN_DIR"
SERVICE_PIDS=""

# --- SQL Server stand-in (stubs/SqlServer) ---
# Keeps the databases under <run>/sqldata; on first run it creates DbBookRev from the data layer's schema script.
SQL_PORT=${SQL_PORT:-1433}
_root="$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)"
dotnet "$_root/stubs/SqlServer/bin/Debug/SqlServer.dll" --port $SQL_PORT --data "$RUN_DIR/sqldata" \
  --init "$_root/dbutility.CalriRia.Database/sql/DbBookRev.sql" > "$RUN_DIR/sqlserver.log" 2>&1 &
SERVICE_PIDS="$SERVICE_PIDS $!"
for _i in $(seq 100); do grep -q "listening" "$RUN_DIR/sqlserver.log" 2>/dev/null && break; sleep 0.2; done

# --- FTP server (python3-pyftpdlib) ---
# Root <run>/ftp, user bookrev/bookrev (the program's App.config names them); NLST takes a wildcard in the
# file name ("*01_*.zip", as FormScaricaDB lists a branch's backups), SIZE also in ASCII mode.
FTP_PORT=${FTP_PORT:-2121}
FTP_ROOT="$RUN_DIR/ftp"
mkdir -p "$FTP_ROOT/backup" "$FTP_ROOT/backup.example/public/MASTER" "$FTP_ROOT/calriria.net/BOOKREV"
cat > "$RUN_DIR/ftpserver.py" <<'PY'
import fnmatch, os, sys
from pyftpdlib.authorizers import DummyAuthorizer
from pyftpdlib.handlers import FTPHandler
from pyftpdlib.servers import FTPServer

class Handler(FTPHandler):
    def ftp_NLST(self, path):
        folder, pattern = os.path.split(path)
        if not any(c in pattern for c in "*?[") or not self.fs.isdir(folder):
            return FTPHandler.ftp_NLST(self, path)
        names = sorted(n for n in self.fs.listdir(folder) if fnmatch.fnmatch(n, pattern))
        self.push_dtp_data("".join(n + "\r\n" for n in names).encode("utf8"), cmd="NLST")
        return path

    def ftp_SIZE(self, path):
        # FtpWebRequest asks SIZE without TYPE I first; answer it in either mode.
        mode, self._current_type = self._current_type, "i"
        try:
            return FTPHandler.ftp_SIZE(self, path)
        finally:
            self._current_type = mode

auth = DummyAuthorizer()
auth.add_user("bookrev", "bookrev", sys.argv[1], perm="elradfmwMT")
Handler.authorizer = auth
FTPServer(("127.0.0.1", int(sys.argv[2])), Handler).serve_forever()
PY
/usr/bin/python3 "$RUN_DIR/ftpserver.py" "$FTP_ROOT" "$FTP_PORT" > "$RUN_DIR/ftp.log" 2>&1 &
SERVICE_PIDS="$SERVICE_PIDS $!"
for _i in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/$FTP_PORT) 2>/dev/null && break; sleep 0.1; done

# --- HTTP server (python3 -m http.server) ---
# Serves <run>/http: BookRev/Ver.xml (the version the splash compares with its own) and BookRev/file.Dat
# (the files the updater fetches, separated by "|"); calriria.net is the FTP folder of the reports,
# whose companion files FrmDownLoad fetches over HTTP.
HTTP_PORT=${HTTP_PORT:-8180}
HTTP_ROOT="$RUN_DIR/http"
mkdir -p "$HTTP_ROOT/BookRev"
[ -e "$HTTP_ROOT/calriria.net" ] || ln -s "$FTP_ROOT/calriria.net" "$HTTP_ROOT/calriria.net"
if [ ! -f "$HTTP_ROOT/BookRev/Ver.xml" ]; then
  _ver=$(grep -rohP --include=*.vb 'Public Versione As String = "\K[0-9.]+' "$(dirname "${BASH_SOURCE[0]}")/../Calriria/src" 2>/dev/null | head -1)
  printf '<?xml version="1.0" standalone="yes"?>\n<NewDataSet>\n  <Versione>\n    <Ver>%s</Ver>\n  </Versione>\n</NewDataSet>\n' "${_ver:-1.0.0}" > "$HTTP_ROOT/BookRev/Ver.xml"
  printf 'Novita.txt' > "$HTTP_ROOT/BookRev/file.Dat"
  printf 'Book Revolution: note di aggiornamento.\n' > "$HTTP_ROOT/BookRev/Novita.txt"
fi
/usr/bin/python3 -m http.server "$HTTP_PORT" --bind 127.0.0.1 --directory "$HTTP_ROOT" > "$RUN_DIR/http.log" 2>&1 &
SERVICE_PIDS="$SERVICE_PIDS $!"
for _i in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/$HTTP_PORT) 2>/dev/null && break; sleep 0.1; done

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
