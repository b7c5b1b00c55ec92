#!/usr/bin/env bash
# Stand-in for the Windows install at C:\waveguide_3: builds the program and the solver stand-in,
# lays out the install folder at /waveguide_3 (tools\wguide.cfg, tools\wguide13.exe, the
# documentation, work\Input and work\Output), makes C:\waveguide_3 resolve there under Mono
# (see shared/MONO-NOTES.md) and starts Waveguide3.exe with mono, under Xvfb when no display is set.
# "--layout" only builds and lays out. Usage: bash stubs/waveguide3.sh [--layout]
set -e
here=$(cd "$(dirname "$0")/.." && pwd)
root=/waveguide_3
dotnet build "$here/src/Waveguide3.vbproj" -c Release -v q -nologo >/dev/null
dotnet build "$here/stubs/solver/Wguide13.vbproj" -c Release -v q -nologo >/dev/null
mkdir -p "$root/tools" "$root/work/Input" "$root/work/Output" "$root/run"
cp -n "$here/src/waveguide_3/tools/wguide.cfg" "$root/tools/"
cp -n "$here/src/waveguide_3/What's new in waveguide 3.docx" "$root/"
cp "$here"/stubs/solver/bin/Release/net48/* "$here/stubs/wguide13.exe" "$root/tools/"
# Mono maps C:\waveguide_3\... to ./C:/waveguide_3/... for files, and looks the hidden solver start
# up as one file name in the working directory.
cd "$root/run"
ln -sfn / 'C:'
ln -sfn "$root/tools/wguide13.exe" 'C:\waveguide_3\tools\wguide13.exe'
[ "$1" = --layout ] && exit 0
export MONO_IOMAP=all
exe="$here/src/bin/Release/net48/Waveguide3.exe"
if [ -n "$DISPLAY" ]; then exec mono "$exe"; fi
exec xvfb-run -a -s "-screen 0 1400x1000x24" mono "$exe"
