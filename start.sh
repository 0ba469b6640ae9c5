#!/usr/bin/env bash
# Builds the program (with the stand-in library from stubs/) and starts it under Mono. Without a
# screen (no DISPLAY) it runs under Xvfb. Its log goes to $NORTHERNAPEX_LOG (default
# ~/.local/share/RFIDVerification/northernapex.log); its settings live under $XDG_CONFIG_HOME
# (default ~/.config/RFIDVerification/RFIDVerification.xml).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src -nologo -v q
export MONO_IOMAP=all
export NORTHERNAPEX_LOG="${NORTHERNAPEX_LOG:-$HOME/.local/share/RFIDVerification/northernapex.log}"
mkdir -p "$(dirname "$NORTHERNAPEX_LOG")"
run=(mono src/bin/Debug/net48/RFIDVerification.exe "$@")
[ -n "${DISPLAY:-}" ] || run=(xvfb-run -a -s "-screen 0 1280x1024x24" "${run[@]}")
exec "${run[@]}"
