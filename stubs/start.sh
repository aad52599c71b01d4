#!/usr/bin/env bash
# Starts the sync service here with its stand-ins from stubs/: MariaDB for the customer's and the
# board's databases (on a private data folder under run/ if none answers), both schemas, the board
# web-service stand-in on 127.0.0.1:8731, then the service under mono-service with the config of
# stubs/. Its log and lock file are in run/. With --stand-ins it stops before the service.
set -e
cd "$(dirname "$0")/.."
run=$PWD/run
mkdir -p "$run"
if ! mariadb-admin ping --silent >/dev/null 2>&1; then
    mkdir -p "$run/mariadb" /run/mysqld
    [ -d "$run/mariadb/mysql" ] || mariadb-install-db --user=root --datadir="$run/mariadb" >"$run/mariadb.log" 2>&1
    (setsid mariadbd --user=root --datadir="$run/mariadb" --socket=/run/mysqld/mysqld.sock --bind-address=127.0.0.1 --port=3306 >>"$run/mariadb.log" 2>&1 &)
    for i in $(seq 60); do mariadb-admin ping --silent >/dev/null 2>&1 && break; sleep 1; done
fi
mariadb -uroot < stubs/customer.sql
mariadb -uroot < stubs/board.sql
dotnet build -nologo -v q stubs/BoardWebServiceStub.vbproj
dotnet build -nologo -v q src/EIOBoardCustomerSync.vbproj
if ! (echo > /dev/tcp/127.0.0.1/8731) 2>/dev/null; then
    (setsid mono stubs/bin/Debug/net48/BoardWebServiceStub.exe http://127.0.0.1:8731/ \
        "Driver={MariaDB Unicode};Server=127.0.0.1;Port=3306;Database=eioboard;Uid=board;Pwd=board" >"$run/board-stub.log" 2>&1 &)
    for i in $(seq 30); do (echo > /dev/tcp/127.0.0.1/8731) 2>/dev/null && break; sleep 1; done
fi
[ "$1" = --stand-ins ] && exit 0
cp stubs/EIOBoardCustomerSync.exe.config src/bin/Debug/net48/
mono-service -l:"$run/service.lock" -d:"$run" "$PWD"/src/bin/Debug/net48/EIOBoardCustomerSync.exe
echo "Started: log in $run/ebcustsync_log.txt; stop with: kill \$(cat $run/service.lock)"
