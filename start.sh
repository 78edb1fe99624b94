#!/usr/bin/env bash
# Builds and starts the rotator control program against the controller stand-in:
#   ./start.sh [start position of the stand-in, in rotator units]
# The program runs in run/ (its settings files live there); the stand-in's log goes to standard
# output. Without a DISPLAY it runs under Xvfb (:99, or the next free display).
set -e
cd "$(dirname "$0")"
ROOT=$PWD
dotnet build -nologo -v q src/RotatorControl.vbproj
dotnet build -nologo -v q stubs/RotatorController/RotatorController.vbproj
gcc -shared -fPIC -o stubs/ptyserial/libptyserial.so stubs/ptyserial/ptyserial.c -ldl
mkdir -p run
cd run
PIDS=()
trap 'kill "${PIDS[@]}" 2>/dev/null || true' EXIT
socat pty,link="$PWD/ttyRotator",raw,echo=0 pty,link="$PWD/ttyController",raw,echo=0 &
PIDS+=($!)
while [ ! -e ttyRotator ] || [ ! -e ttyController ]; do sleep 0.1; done
if [ ! -f RotatorINI.text ]; then
  # A complete settings file with the program's defaults, so that no value is lost.
  printf '%s\n' COM1 2 2 1.95 90 0 0 0 0 False '' True -32513 True True 184 155 Callsign Arial \
    -6155774 26 1 False False False 0 0 100 30 50 30 COM20 False South_O 2000 '' '' '' '' > RotatorINI.text
fi
sed -i "1s#.*#$PWD/ttyRotator#" RotatorINI.text
if [ -z "${DISPLAY:-}" ]; then
  N=99
  while [ -e /tmp/.X$N-lock ]; do N=$((N + 1)); done
  Xvfb :$N -screen 0 1280x1024x24 -nolisten tcp &
  PIDS+=($!)
  export DISPLAY=:$N
  while [ ! -e /tmp/.X11-unix/X$N ]; do sleep 0.1; done
  echo "running on Xvfb display :$N"
fi
export LD_PRELOAD="$ROOT/stubs/ptyserial/libptyserial.so"
mono "$ROOT/stubs/RotatorController/bin/Debug/net48/RotatorController.exe" "$PWD/ttyController" "${1:-0}" &
PIDS+=($!)
MONO_IOMAP=all mono "$ROOT/src/bin/Debug/net48/RotatorControl.exe"
