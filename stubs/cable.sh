#!/bin/bash
# Stand-in for the serial cable between the PC and the drive, which these machines lack.
# Writes the Mono config that lets Mono's SerialPort open a pseudo-terminal (a pty has no modem
# lines: MonoPosixHelper's set_signal, which sets DTR/RTS, is pointed at libc's harmless isatty)
# to $GUICMD_MONO_CONFIG (default /tmp/GUICmd28335.mono.config), then, given two names, joins
# them with a socat pty pair and runs until killed:  bash stubs/cable.sh /dev/ttyUSB90 /tmp/drive
set -e
config=${GUICMD_MONO_CONFIG:-/tmp/GUICmd28335.mono.config}
sed 's|^\(\s*\)\(<dllmap dll="MonoPosixHelper"\)|\1<dllmap dll="MonoPosixHelper"><dllentry dll="libc.so.6" name="set_signal" target="isatty"/></dllmap>\n\1\2|' /etc/mono/config > "$config"
if [ $# -eq 2 ]; then
    exec socat pty,raw,echo=0,link="$1" pty,raw,echo=0,link="$2"
fi
