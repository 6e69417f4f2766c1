#!/usr/bin/env bash
# Starts Order Entry and Invoice on Mono. When nothing answers at the address that the program's
# connection-string setting names, it first brings up the SQL Server stand-in from stubs/ there,
# on the data file OrderAndProducts.sqlite (made from src/OrderAndProducts.sql when missing).
set -e
cd "$(dirname "$0")"
dotnet build -v q -nologo src/OrderEntryAndInvoice.vbproj
dotnet build -v q -nologo stubs/SqlServerStandIn/SqlServerStandIn.vbproj
program=src/bin/Debug/net48/OrderEntryAndInvoice.exe
port=$(grep -o 'Data Source=[^;]*' "$program.config" | sed 's/.*,//')
if ! (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null; then
  nohup mono stubs/SqlServerStandIn/bin/Debug/net48/SqlServerStandIn.exe "$port" OrderAndProducts.sqlite src/OrderAndProducts.sql >/dev/null 2>&1 &
  until (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null; do sleep 0.2; done
fi
LANG=en_US.UTF-8 exec mono "$program"
