#!/usr/bin/env bash
# Starts the program here: MariaDB (with stubs/SqlServer/mariadb.cnf), the database MINDS from db/
# when it does not exist yet, the SQL Server stand-in (stubs/SqlServer) on 127.0.0.1:$SQLSERVER_PORT,
# the connection settings the program reads with GetSetting, then CLIENTE.exe <user> <machine> under Mono.
#   ./start.sh [user] [machine]   set up and run the program (user "admin", machine `hostname` by default)
#   ./start.sh --setup            set up only (.ci/run)
#   ./start.sh --recreate ...     (or RECREATE=1) drop and reload the database from db/ first
#   ./start.sh --stop             stop the stand-in and MariaDB
# Installs nothing: mono-complete, mariadb-server and the .NET SDK must be there.
set -euo pipefail
cd "$(dirname "$0")"
PORT=${SQLSERVER_PORT:-14330}
RUN=${TMPDIR:-/tmp}/minds-sqlserver
setup_only=0 recreate=${RECREATE:-0} args=()

up() { mariadb-admin ping --silent >/dev/null 2>&1; }
listening() { (exec 3<>"/dev/tcp/127.0.0.1/$PORT") 2>/dev/null; }

for a in "$@"; do
  case "$a" in
    --setup) setup_only=1 ;;
    --recreate) recreate=1 ;;
    --stop)
      if [ -f "$RUN.pid" ]; then kill "$(cat "$RUN.pid")" 2>/dev/null || true; rm -f "$RUN.pid"; fi
      if up; then mariadb-admin shutdown; fi
      exit 0 ;;
    *) args+=("$a") ;;
  esac
done

# MariaDB: our settings, restarted if it runs without them (as after the package's install).
install -m 644 stubs/SqlServer/mariadb.cnf /etc/mysql/mariadb.conf.d/60-minds.cnf
if up && [ "$(mariadb -N -e 'SELECT @@lower_case_table_names')" != 1 ]; then mariadb-admin shutdown; fi
if ! up; then
  [ -d /var/lib/mysql/mysql ] || mariadb-install-db --user=mysql --datadir=/var/lib/mysql >/dev/null
  mkdir -p /run/mysqld && chown mysql:mysql /run/mysqld
  setsid nohup mysqld_safe --skip-syslog --log-error="$RUN-mariadb.err" >/dev/null 2>&1 </dev/null &
  for _ in $(seq 120); do up && break; sleep 0.5; done
  up || { echo "MariaDB did not start, see $RUN-mariadb.err" >&2; exit 1; }
fi

# The database and the program's SQL login.
if [ "$recreate" = 1 ]; then mariadb -e 'DROP DATABASE IF EXISTS MINDS'; fi
if [ -z "$(mariadb -N -e "SHOW DATABASES LIKE 'minds'")" ]; then
  mariadb -e 'CREATE DATABASE MINDS CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci'
  for f in $(LC_ALL=C ls db/*.sql 2>/dev/null); do
    mariadb --default-character-set=utf8mb4 MINDS < "$f" || { echo "loading $f failed" >&2; mariadb -e 'DROP DATABASE MINDS'; exit 1; }
  done
fi
mariadb -e "CREATE USER IF NOT EXISTS 'minds'@'localhost' IDENTIFIED BY 'minds';
  CREATE USER IF NOT EXISTS 'minds'@'127.0.0.1' IDENTIFIED BY 'minds';
  GRANT ALL ON MINDS.* TO 'minds'@'localhost'; GRANT ALL ON MINDS.* TO 'minds'@'127.0.0.1';"

# The SQL Server stand-in.
if ! listening; then
  dotnet build stubs/SqlServer/SqlServer.vbproj -c Release -v q -nologo >/dev/null
  setsid nohup dotnet stubs/SqlServer/bin/Release/net10.0/SqlServer.dll "$PORT" >"$RUN.log" 2>&1 </dev/null &
  echo $! > "$RUN.pid"
  for _ in $(seq 150); do listening && break; sleep 0.2; done
  listening || { echo "the SQL Server stand-in did not start, see $RUN.log" >&2; exit 1; }
fi

# Connection settings (Mono keeps them under ~/.mono/registry).
csharp -r:Microsoft.VisualBasic -e "foreach (var kv in new[] { new[] {\"TipoServidorMD\", \"SQLSERVER\"},
  new[] {\"Servidor\", \"127.0.0.1,$PORT\"}, new[] {\"BaseDatos\", \"MINDS\"}, new[] {\"Usuario\", \"minds\"},
  new[] {\"Password\", \"minds\"} }) Microsoft.VisualBasic.Interaction.SaveSetting(\"MIndsAgro\", \"Conexion\", kv[0], kv[1]);"

[ "$setup_only" = 1 ] && exit 0
cd src/bin/Debug/net48
MONO_IOMAP=all exec mono CLIENTE.exe "${args[0]:-admin}" "${args[1]:-$(hostname)}"
