#!/bin/bash
# Starts the program: the PDF printer up, Xvfb when there is no display, Mono on the built exe.
cd "$(dirname "$0")" || exit 2
./printer.sh >/dev/null 2>&1
[ -f src/bin/Debug/net48/CHEQUEEXPRESS.exe ] || dotnet build src/CHEQUEEXPRESS.vbproj -nologo -v q || exit 2
if [ -z "$DISPLAY" ]; then
  Xvfb :98 -screen 0 1280x1024x24 -nolisten tcp >/dev/null 2>&1 &
  export DISPLAY=:98; sleep 1
fi
export MONO_IOMAP=all PATH="$PWD/stubs:$PATH"
cd src/bin/Debug/net48 && LANG=fr_FR.UTF-8 exec mono CHEQUEEXPRESS.exe "$@"
