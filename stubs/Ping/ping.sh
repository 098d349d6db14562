#!/bin/sh
# Stands in for Windows' ping.exe, which the till's network functions (054's ValidaPingIP) start by
# its bare name, found here in the working folder as ping.exe (a link to this file): Windows' ping
# sends four echo requests to the address it is given and ends; the system's ping (iputils-ping)
# does the same with -c 4.
exec ping -c 4 "$@"
