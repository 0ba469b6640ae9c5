#!/usr/bin/env bash
# Builds the program (with the stand-in library from stubs/) and starts it under Mono. Without a
# screen (no DISPLAY) it runs under Xvfb. Its log goes to $NORTHERNAPEX_LOG (default
# ~/.local/share/RFIDVerification/northernapex.log); its settings live under $XDG_CONFIG_HOME
# (default ~/.config/RFIDVerification/RFIDVerification.xml).
# First it starts the SQL Server stand-in (stubs/SqlServerStandIn) on 127.0.0.1, on a port of its
# choosing, and points the program's database settings at it (stubs/UseSqlServerStandIn); the
# stand-in stops when the program exits.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build stubs/UseSqlServerStandIn -nologo -v q
dotnet build stubs/SqlServerStandIn -nologo -v q
export MONO_IOMAP=all
export NORTHERNAPEX_LOG="${NORTHERNAPEX_LOG:-$HOME/.local/share/RFIDVerification/northernapex.log}"
mkdir -p "$(dirname "$NORTHERNAPEX_LOG")"

# The stand-in's login (SQL Server authentication) and database.
db_user=rfid_user db_password=rfid-standin db_name=CWS_CWSSnapshot
standin_log="$(dirname "$NORTHERNAPEX_LOG")/sqlserver-standin.log"
: >"$standin_log"
mono stubs/SqlServerStandIn/bin/Debug/net48/SqlServerStandIn.exe --port 0 --user "$db_user" \
    --password "$db_password" --database "$db_name" --schema src/Database/dsCWSSnapshot.sql >>"$standin_log" 2>&1 &
standin=$!
trap 'kill "$standin" 2>/dev/null || true' EXIT
for _ in $(seq 100); do
    port=$(sed -nE 's/.*listening on 127\.0\.0\.1:([0-9]+).*/\1/p' "$standin_log")
    [ -n "$port" ] || ! kill -0 "$standin" 2>/dev/null && break
    sleep 0.1
done
[ -n "${port:-}" ] || { echo "The SQL Server stand-in did not start; see $standin_log" >&2; exit 1; }
echo "SQL Server stand-in on 127.0.0.1,$port (user $db_user, database $db_name)"
mono stubs/UseSqlServerStandIn/bin/Debug/net48/UseSqlServerStandIn.exe "127.0.0.1,$port" "$db_name" "$db_user" \
    "$db_password" src/bin/Debug/net48/RFIDVerification.exe

run=(mono src/bin/Debug/net48/RFIDVerification.exe "$@")
[ -n "${DISPLAY:-}" ] || run=(xvfb-run -a -s "-screen 0 1280x1024x24" "${run[@]}")
"${run[@]}"
