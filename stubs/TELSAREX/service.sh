#!/usr/bin/env bash
# Starts the licence service stand-in (TELSAREX.exe, under Mono) on 127.0.0.1:8741, the address
# 006's Autenticador.exe.config names, unless it already answers there.
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
port=${TELSAREX_PORTA:-8741}
log=${TELSAREX_LOG:-/tmp/telsarex-standin.log}
if ! (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null; then
  dotnet build "$here/TELSAREX.csproj" -nologo -v q >/dev/null || dotnet build "$here/TELSAREX.csproj" -nologo -v q
  exe=$(dotnet msbuild "$here/TELSAREX.csproj" -nologo -getProperty:TargetPath)
  # runs from a copy, so that a later build does not write over it while it runs
  copia=${TMPDIR:-/tmp}/telsarex-standin
  rm -rf "$copia" && cp -r "$(dirname "$exe")" "$copia"
  (setsid mono "$copia/$(basename "$exe")" "http://127.0.0.1:$port/" &) </dev/null >>"$log" 2>&1
  for _ in $(seq 40); do (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null && break; sleep 0.25; done
fi
