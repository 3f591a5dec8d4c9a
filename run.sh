#!/usr/bin/env bash
# bash run.sh        builds if needed, lays out /Application/Casio and starts BeltaLor under Mono
# bash run.sh test   builds and runs the tests
set -euo pipefail
cd "$(dirname "$0")"
casio=/Application/Casio
export MONO_IOMAP=all

if [ "${1:-}" = test ]; then
  dotnet build tests/BeltaLor.Tests.vbproj -nologo -v q
  runner=$(ls "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe)
  # The tests make their own INV.sdf in the handheld's folder; the one there is kept aside meanwhile.
  mkdir -p $casio/keep
  for f in INV.sdf INV.sdf-wal INV.sdf-shm; do [ -f $casio/$f ] && mv $casio/$f $casio/keep/; done
  trap 'rm -f $casio/INV.sdf*; mv $casio/keep/* $casio/ 2>/dev/null || true; rmdir $casio/keep' EXIT
  xvfb-run -a mono --debug "$runner" tests/bin/Debug/net48/BeltaLor.Tests.dll
  exit
fi

dotnet build src/BeltaLor.vbproj -nologo -v q
mkdir -p $casio/Data $casio/BackUp $casio/Pedido $casio/PaiSeries $casio/Revision/Reportes
cp stubs/conn.ini stubs/PDT.txt $casio/
if [ ! -f $casio/INV.sdf ]; then
  cat stubs/server-schema.sql src/local-schema.sql stubs/server-sample.sql stubs/local-sample.sql | sqlite3 $casio/INV.sdf >/dev/null
fi
# The screens are laid out for Tahoma; Wine's (Debian's fonts-wine) has its metrics.
if [ -d /usr/share/wine/fonts ]; then
  mkdir -p ~/.local/share/fonts && ln -sfn /usr/share/wine/fonts ~/.local/share/fonts/wine
fi
if [ -n "${DISPLAY:-}" ]; then
  exec mono src/bin/Debug/net48/BeltaLor.exe
else
  # A window manager activates each screen as it is shown, as the handheld does: the screens load
  # their lists on Activated.
  exec xvfb-run -a bash -c 'matchbox-window-manager -use_titlebar no & exec mono src/bin/Debug/net48/BeltaLor.exe'
fi
