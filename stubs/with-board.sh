#!/usr/bin/env bash
# Runs the command given to it with the EasyLCD board's stand-in (stubs/board) on /dev/ttyUSB-easylcd,
# a pseudo-terminal made by socat, then stops the stand-in. What the board got is in $EASYLCD_LOG.
set -u
here=$(cd "$(dirname "$0")" && pwd)
dotnet build -nologo -v q "$here/board" -o /tmp/easylcd-board >/dev/null || exit 1
export EASYLCD_LOG=${EASYLCD_LOG:-/tmp/easylcd-board.log}
: > "$EASYLCD_LOG"
# Mono 6.8 opens a pseudo-terminal as a serial port only when its set_signal is a no-op.
export MONO_CONFIG=/tmp/easylcd-mono.config
sed 's|<configuration>|&\n<dllmap dll="MonoPosixHelper"><dllentry dll="libc.so.6" name="set_signal" target="getpid"/></dllmap>|' /etc/mono/config > "$MONO_CONFIG"
rm -f /dev/ttyUSB-easylcd
socat pty,raw,echo=0,link=/dev/ttyUSB-easylcd EXEC:"mono /tmp/easylcd-board/EasyLcdBoard.exe $EASYLCD_LOG" &
board=$!
while [ ! -e /dev/ttyUSB-easylcd ] && kill -0 $board; do sleep 0.1; done
"$@"
rc=$?
kill $board
exit $rc
