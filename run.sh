#!/usr/bin/env bash
# Sets up what Event Management needs on this machine, then tests or starts it.
#   bash run.sh test    installs what is missing, loads a fresh database, builds, runs the tests
#   bash run.sh start   the same setup, keeping the data already in the database, then starts the program
set -euo pipefail
cd "$(dirname "$0")"
mode=${1:-test}
db=EventManagement
db_user=eventmgr
db_password=eventmgr

missing=()
command -v mono >/dev/null || missing+=(mono-complete)
command -v mariadb >/dev/null || missing+=(mariadb-server)
command -v xvfb-run >/dev/null || missing+=(xvfb xauth)
if [ ${#missing[@]} -gt 0 ]; then
    apt-get update -q
    DEBIAN_FRONTEND=noninteractive apt-get install -y -q "${missing[@]}"
fi

# A new machine starts no service.
if ! mariadb-admin ping --silent 2>/dev/null; then
    service mariadb start || (mkdir -p /run/mysqld && chown mysql:mysql /run/mysqld && (mysqld_safe >/dev/null 2>&1 &))
    for _ in $(seq 30); do mariadb-admin ping --silent 2>/dev/null && break; sleep 1; done
fi

if [ "$mode" = test ]; then
    mariadb -e "DROP DATABASE IF EXISTS $db"
fi
mariadb -e "CREATE DATABASE IF NOT EXISTS $db;
    CREATE USER IF NOT EXISTS '$db_user'@'localhost' IDENTIFIED BY '$db_password';
    CREATE USER IF NOT EXISTS '$db_user'@'127.0.0.1' IDENTIFIED BY '$db_password';
    GRANT ALL ON $db.* TO '$db_user'@'localhost';
    GRANT ALL ON $db.* TO '$db_user'@'127.0.0.1';"
if [ "$(mariadb -N -e "SELECT COUNT(*) FROM information_schema.TABLES WHERE TABLE_SCHEMA = '$db'")" = 0 ]; then
    mariadb "$db" < EventManagementDatabase/EventManagement.sql
fi

dotnet build EventManagement.slnx

# The SQL Server stand-in, unless something listens on 1433 already.
if ! (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null; then
    setsid nohup dotnet stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll 1433 127.0.0.1:3306 >/tmp/sqlserver-standin.log 2>&1 < /dev/null &
    for _ in $(seq 30); do (exec 3<>/dev/tcp/127.0.0.1/1433) 2>/dev/null && break; sleep 1; done
fi

if [ "$mode" = test ]; then
    xvfb-run -a -s "-screen 0 1280x1024x24" dotnet test tests/EventManagementTests --no-build
else
    cd EventManagement/bin/Debug/net48
    if [ -n "${DISPLAY:-}" ]; then
        mono EventManagement.exe
    else
        xvfb-run -a -s "-screen 0 1280x1024x24" mono EventManagement.exe
    fi
fi
