# Starts, for the program run from the current folder, the stand-ins of what this machine lacks:
# a display (Xvfb) where there is none, the card reader stand-in (stubs/Lector) on 127.0.0.1:1001
# and the serial line to it, a socat pseudo-terminal linked as COM1 in this folder.
# Sourced by start.sh and tests/run.sh; what it starts ends with the shell that sourced it.
# LECTOR_UIDS: the cards presented in turn (default A1B2C3D4,0BADCAFE,12345678).
export PATH="$PATH:/usr/sbin:/sbin"
STUBS=$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)
PIDS=()
trap 'kill "${PIDS[@]}" 2>/dev/null' EXIT
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :97 -screen 0 1280x1024x24 >/dev/null 2>&1 & PIDS+=($!)
  export DISPLAY=:97
fi
export MONO_IOMAP=all
mono "$STUBS/Lector/bin/Debug/Lector.exe" 1001 "${LECTOR_UIDS:-A1B2C3D4,0BADCAFE,12345678}" & PIDS+=($!)
for _ in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/1001) 2>/dev/null && break; sleep 0.2; done
rm -f COM1
socat pty,link=COM1,raw,echo=0 tcp:127.0.0.1:1001 & PIDS+=($!)
for _ in $(seq 50); do [ -e COM1 ] && break; sleep 0.1; done
# Keeps the line open while the program opens and closes it (the port scan does).
sleep infinity <>COM1 & PIDS+=($!)
# The vendor's MySQL server: MariaDB with stubs/app_db.sql, its name db.example pointed here.
# APP_DB_NUEVA=1 starts the database empty.
grep -q ' db.example$' /etc/hosts || echo '127.0.0.1 db.example' >> /etc/hosts
mysqladmin ping >/dev/null 2>&1 || service mariadb start >/dev/null
[ "${APP_DB_NUEVA:-}" = 1 ] && mysql -e 'DROP DATABASE IF EXISTS app_db'
mysql < "$STUBS/app_db.sql"
