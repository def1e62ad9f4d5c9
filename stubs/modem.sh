#!/usr/bin/env bash
# Stand-in for a modem on a serial port. socat (see stubs/run) joins this script to a
# pseudo-terminal linked as /dev/ttyUSB9. Each command that ends in CR LF is echoed at once and,
# as a modem does once it has carried the command out, answered with OK half a second later. Each
# command is also written to stderr, the stand-in's log.
while IFS= read -r strLine; do
    strLine=${strLine%$'\r'}
    echo "$strLine" >&2
    printf '%s\r\n' "$strLine"
    sleep 0.5
    printf 'OK\r\n'
done
