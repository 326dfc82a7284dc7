#!/usr/bin/env bash
# Firebird 3 server from Debian's firebird3.0-server, on this machine only (localhost:3050).
# Sets SYSDBA's password to masterkey, the program's default, starts the server unless it runs,
# and makes the database of the shipped settings (src/config.ini) when it is missing.
set -e
if ! (exec 3<>/dev/tcp/127.0.0.1/3050) 2>/dev/null; then
  echo "create or alter user SYSDBA password 'masterkey';" | isql-fb -q -user SYSDBA /var/lib/firebird/3.0/system/security3.fdb
  nohup /usr/sbin/firebird >/tmp/firebird.log 2>&1 &
  for i in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/3050) 2>/dev/null && break; sleep 0.2; done
fi
DB=/var/lib/firebird/3.0/data/EXEMPLO.FDB
[ -f "$DB" ] || echo "create database 'localhost:$DB' user 'SYSDBA' password 'masterkey';" | isql-fb -q
echo "Firebird on localhost:3050 (SYSDBA / masterkey)"
