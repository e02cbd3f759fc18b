#!/usr/bin/env bash
# Start command (see README): builds the program, the module stand-in and the serial preload
# into the run folder run/ (the program's output with List.csv and SOLLATIX_HELP.pdf, and in it
# a link named C:\SOLLATIX\ to run/ itself, since the program's C:\... paths are plain file
# names in its working folder under Mono), joins the stand-in to COM3 there through socat,
# runs the program there on $DISPLAY and ends the stand-in when the program closes.
#   stubs/start.sh         the program
#   stubs/start.sh test    the tests, in the same folder with the same preload
#   stubs/start.sh module [COMn]  only the stand-in, on COM3 or the port named, in the
#                                 working folder (the tests use it)
set -eu
if [ "${1:-}" = module ]; then
  unset LD_PRELOAD
  exec socat pty,link=${2:-COM3},raw,echo=0 EXEC:"mono module/SignalModule.exe" 2>>module.log
fi
root=$(cd "$(dirname "$0")/.." && pwd)
run="$root/run"
dotnet build -nologo -v q "$root/src/VectorSweep.vbproj" -o "$run"
dotnet build -nologo -v q "$root/stubs/module/SignalModule.vbproj" -o "$run/module"
gcc -shared -fPIC -O2 -o "$run/ptyserial.so" "$root/stubs/ptyserial.c" -ldl
cd "$run"
[ -L 'C:\SOLLATIX\' ] || { rm -rf 'C:\SOLLATIX\'; ln -s . 'C:\SOLLATIX\'; }
if [ "${1:-}" = test ]; then
  dotnet build -nologo -v q "$root/tests/VectorSweep.Tests.vbproj" -o "$run/tests"
  runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
  LD_PRELOAD="$run/ptyserial.so" mono "$runner" tests/VectorSweep.Tests.dll -parallel none -noshadow
  exit
fi
bash "$root/stubs/start.sh" module &
trap 'kill $! 2>/dev/null' EXIT
LD_PRELOAD="$run/ptyserial.so" mono VectorSweep.exe
