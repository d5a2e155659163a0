# Sourced by test.sh and start.sh: starts the MySQL server of network mode (MariaDB on 127.0.0.1,
# loaded with src/solrafen.sql, with the user that configuracion in src/bd.sql names) and the
# scoring-box stand-in, which is stopped when the calling script ends.
top=$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)
if ! mysqladmin ping --silent >/dev/null 2>&1; then
  mkdir -p /run/mysqld && chown mysql:mysql /run/mysqld
  (mysqld_safe --bind-address=127.0.0.1 >/dev/null 2>&1 &)
  for _ in $(seq 60); do mysqladmin ping --silent >/dev/null 2>&1 && break; sleep 1; done
fi
mysql < "$top/src/solrafen.sql"
for host in localhost 127.0.0.1; do
  mysql -e "CREATE USER IF NOT EXISTS 'cancha'@'$host' IDENTIFIED BY 'cancha'; GRANT ALL ON solrafen.* TO 'cancha'@'$host';"
done

export BOX=${BOX:-/tmp/obleRa-box}
bash "$top/stubs/scoringbox/box.sh" /dev/ttyUSB0 "$BOX" &
box_pid=$!
trap 'kill $box_pid 2>/dev/null' EXIT
for _ in $(seq 50); do [ -e /dev/ttyUSB0 ] && [ -e "$BOX" ] && break; sleep 0.1; done
# Without the cable the program would fall back to the machine's own first port.
[ -e /dev/ttyUSB0 ] && [ -e "$BOX" ] || { echo "the scoring-box stand-in did not start" >&2; exit 1; }
