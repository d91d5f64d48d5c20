#!/usr/bin/env bash
# Builds everything, then starts on 127.0.0.1 the stand-ins the server needs (SQL Server, web API, LDAP, SMTP, and the
# OnePortfolio server when URServer.exe.config turns on UseFendarenServerAuthentication) and the server itself.
# Enter stops the server; the stand-ins stop with it. What they keep (databases, mail, messages) stays in data/.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build URServer.sln -nologo -v q
scripts/setup-cert.sh
scripts/setup-smtp-cert.sh
export MONO_IOMAP=all MONO_EVENTLOG_TYPE=local:$PWD/data/eventlog
mkdir -p data
bin=bin/Debug/net48
pids=()
trap 'kill "${pids[@]}" 2>/dev/null' EXIT
mono stubs/SqlServer/$bin/SqlServer.exe 14330 data/sql UNITREG=URServer/database/UNITREG.sql OnePort=stubs/OnePortfolio/OnePort.sql & pids+=($!)
mono stubs/WebApi/$bin/WebApi.exe 8095 data/webapi & pids+=($!)
mono stubs/Ldap/$bin/Ldap.exe 3890 & pids+=($!)
mono stubs/Smtp/$bin/Smtp.exe 2525 /var/lib/urserver/smtp/localhost.pfx registry StandIn1 data/smtp & pids+=($!)
if grep -qi 'key="UseFendarenServerAuthentication" value="true"' URServer/src/$bin/URServer.exe.config; then
  mono stubs/OnePortfolio/$bin/OnePortfolio.exe 8091 & pids+=($!)
fi
cd URServer/src/$bin
mono URServer.exe
