# Shared by start.sh and test.sh: installs what is missing, builds, and starts the servers.
set -e
ROOT="$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)"
RUN="$ROOT/run"
mkdir -p "$RUN"
export MONO_IOMAP=all
# The program formats and reads dates the US way (FrmFileMdiDBK looks for "12:00:00 AM").
export LANG=en_US.UTF-8
export ALSA_CONFIG_PATH="$ROOT/stubs/alsa/asound.conf"
export GARTAVAN_SOUND="$RUN/sound.raw"

install_missing() {
  local need=()
  command -v mono >/dev/null || need+=(mono-complete)
  command -v mariadbd >/dev/null || need+=(mariadb-server)
  command -v Xvfb >/dev/null || need+=(xvfb)
  command -v openbox >/dev/null || need+=(openbox)
  command -v xdotool >/dev/null || need+=(xdotool)
  command -v mariadb-dump >/dev/null || need+=(mariadb-client)
  [ -x /usr/bin/python3 ] || need+=(python3)
  ldconfig -p | grep -q libasound.so.2 || need+=(libasound2)
  if [ ${#need[@]} -gt 0 ]; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq "${need[@]}" >/dev/null
  fi
}

build() {
  dotnet build "$ROOT/${1:-GartaVan.sln}" -v q -nologo >"$RUN/build.log" 2>&1 || { cat "$RUN/build.log"; exit 1; }
}

# start_db PORT PASSWORD: a MariaDB server on 127.0.0.1:PORT with its data under run/, root's
# password set, left running.
start_db() {
  local port=$1 pass=$2 dir="$RUN/db$1"
  if ! mariadb-admin --protocol=tcp -h127.0.0.1 -P"$port" -uroot -p"$pass" ping >/dev/null 2>&1; then
    if [ ! -d "$dir/mysql" ]; then
      mkdir -p "$dir"
      mariadb-install-db --user=root --datadir="$dir" --auth-root-authentication-method=normal >"$RUN/db$port.log" 2>&1
      local fresh=1
    fi
    mariadbd --user=root --datadir="$dir" --port="$port" --bind-address=127.0.0.1 \
      --socket="$RUN/db$port.sock" --pid-file="$RUN/db$port.pid" --skip-log-bin >>"$RUN/db$port.log" 2>&1 &
    # ping answers 0 once the server is up, even where the login is refused.
    for _ in $(seq 60); do
      mariadb-admin --socket="$RUN/db$port.sock" -uroot ping >/dev/null 2>&1 && break
      sleep 1
    done
    if [ -n "$fresh" ]; then
      mariadb --socket="$RUN/db$port.sock" -uroot -e "ALTER USER 'root'@'localhost' IDENTIFIED BY '$pass'; CREATE USER IF NOT EXISTS 'root'@'127.0.0.1' IDENTIFIED BY '$pass'; GRANT ALL ON *.* TO 'root'@'127.0.0.1' WITH GRANT OPTION; FLUSH PRIVILEGES;"
    fi
  fi
}

# load_schema PORT PASSWORD DBNAME [fresh]: loads the schema into DBNAME when it is new, or anew
# with "fresh".
load_schema() {
  local port=$1 pass=$2 db=$3
  local sql=(mariadb --protocol=tcp -h127.0.0.1 -P"$port" -uroot -p"$pass")
  [ "$4" = fresh ] && "${sql[@]}" -e "DROP DATABASE IF EXISTS \`$db\`"
  if ! "${sql[@]}" -e "USE \`$db\`" 2>/dev/null; then
    sed -E "s/^(CREATE DATABASE IF NOT EXISTS|USE) gartavan;/\1 $db;/" "$ROOT/DataLayer/sql/schema.sql" | "${sql[@]}"
  fi
}

# start_smtp: the mail stand-in, Python's SMTP debugging server on localhost:2525; each message it
# receives is printed to run/smtp.log.
export GARTAVAN_SMTP_LOG="$RUN/smtp.log"
start_smtp() {
  (exec 3<>/dev/tcp/127.0.0.1/2525) 2>/dev/null && return
  /usr/bin/python3 -u -W ignore -m smtpd -n -c DebuggingServer localhost:2525 >>"$GARTAVAN_SMTP_LOG" 2>&1 &
  sleep 1
}

start_display() {
  if [ -z "$DISPLAY" ]; then
    export DISPLAY=:99
    pgrep -f "Xvfb :99" >/dev/null || { Xvfb :99 -screen 0 1920x1080x24 >/dev/null 2>&1 & sleep 2; }
    # A window manager that keeps _NET_ACTIVE_WINDOW, as on a desktop: without one, Mono leaves the
    # main window with no focused control once a ticket has closed, so a click raises no GotFocus
    # (FrmOrders reads its selection there).
    pgrep -x openbox >/dev/null || { openbox >/dev/null 2>&1 & sleep 1; }
  fi
}
