#!/usr/bin/env bash
# Stand-in for a modem on a serial port. socat (see stubs/run) joins this script to a
# pseudo-terminal linked as /dev/ttyUSB9. Each command that ends in CR LF is echoed and answered
# with OK, as a modem does; each command is also written to stderr, the stand-in's log.
while IFS= read -r strLine; do
    strLine=${strLine%$'\r'}
    echo "$strLine" >&2
    printf '%s\r\nOK\r\n' "$strLine"
done
