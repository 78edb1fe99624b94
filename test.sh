#!/usr/bin/env bash
# Builds the program, its stand-ins and its tests, and runs every test under Mono; without a
# DISPLAY the tests run under Xvfb.
set -e
cd "$(dirname "$0")"
ROOT=$PWD
dotnet build -nologo -v q tests/RotatorControl.Tests/RotatorControl.Tests.vbproj
dotnet build -nologo -v q stubs/RotatorController/RotatorController.vbproj
gcc -shared -fPIC -o stubs/ptyserial/libptyserial.so stubs/ptyserial/ptyserial.c -ldl
if [ -z "${DISPLAY:-}" ]; then
  N=90
  while [ -e /tmp/.X$N-lock ]; do N=$((N + 1)); done
  Xvfb :$N -screen 0 1280x1024x24 -nolisten tcp &
  trap "kill $!" EXIT
  export DISPLAY=:$N
  while [ ! -e /tmp/.X11-unix/X$N ]; do sleep 0.1; done
fi
MONO_IOMAP=all LD_PRELOAD="$ROOT/stubs/ptyserial/libptyserial.so" mono \
  "${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
  tests/RotatorControl.Tests/bin/Debug/net48/RotatorControl.Tests.dll -parallel none -noshadow -noappdomain
