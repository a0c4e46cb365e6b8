#!/usr/bin/env bash
# Sets up the stand-ins that README.md names, then runs a command with them in a given folder:
#   bash stubs/run.sh <folder> <command> [arguments...]
# - silent.wav under the three Windows sound names that Form1 plays, in <folder>: under Mono each
#   is a file name in the working folder, and a missing one ends the program.
# - the stand-in Arduino board: socat serves a pseudo-terminal linked at /dev/ttyACM0 and keeps
#   what it receives in stubs/out/board.received.
# - modemlines.so, built from modemlines.c, in LD_PRELOAD, so that SerialPort.Open can set DTR on
#   that pseudo-terminal.
# - "/Program Files (x86)/Valmevex Games/Arduino Control", where Process.Start looks under Mono,
#   linked to stubs/arduino-control (the arduinocmd.exe stand-in and the Arduino IDE).
set -eu
stubs=$(cd "$(dirname "$0")" && pwd)
folder=$1
shift
mkdir -p "$stubs/out" "$folder"
for name in Insert Remove Fail; do
  cp "$stubs/silent.wav" "$folder/C:\\Windows\\Media\\Windows Hardware $name.wav"
done
gcc -shared -fPIC -o "$stubs/out/modemlines.so" "$stubs/modemlines.c" -ldl
if [ ! -e /dev/ttyACM0 ]; then
  rm -f /dev/ttyACM0
  socat -u PTY,link=/dev/ttyACM0,raw,echo=0 "OPEN:$stubs/out/board.received,creat,append" </dev/null >/dev/null 2>&1 &
  while [ ! -e /dev/ttyACM0 ]; do sleep 0.1; done
fi
mkdir -p "/Program Files (x86)/Valmevex Games"
ln -sfn "$stubs/arduino-control" "/Program Files (x86)/Valmevex Games/Arduino Control"
cd "$folder"
LD_PRELOAD="$stubs/out/modemlines.so${LD_PRELOAD:+:$LD_PRELOAD}" exec "$@"
