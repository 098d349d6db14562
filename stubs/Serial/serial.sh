#!/usr/bin/env bash
# Stands in for the serial devices the peripherals library (059 GalreVia) talks to: the other end
# of a pseudo-terminal pair (socat) whose first end is linked where the program opens its COM port
# (COM3 in its working folder, the name Mono opens). Runs until it is ended.
#   stubs/Serial/serial.sh balanca <link> <grams>   a scale: each ENQ it is sent is answered with the
#                                                   weight as STX, five digits of grams, ETX
#   stubs/Serial/serial.sh display <link> <file>    a customer display: what it is sent is kept in
#                                                   the file
set -euo pipefail
tipo=$1 link=$2
case "$tipo" in
  balanca)
    exec socat pty,raw,echo=0,link="$link" SYSTEM:"exec '$0' peso $3" ;;
  peso)
    while IFS= read -r -n1 -d '' c; do [ "$c" != $'\005' ] || printf '\002%05d\003' "$((10#$2))"; done ;;
  display)
    exec socat -u pty,raw,echo=0,link="$link" OPEN:"$3",creat,append ;;
esac
