#!/bin/bash
# Builds the program and the tests, then runs each test in its own process with a fresh HOME,
# under Xvfb, with the PDF printer up. Prints "N passed, N failed" last.
cd "$(dirname "$0")/.." || exit 2
./printer.sh >/dev/null 2>&1
dotnet build tests/Tests.vbproj -nologo -v q > /tmp/build.log 2>&1 || { grep -E "error" /tmp/build.log | sort -u; exit 2; }
bin=tests/bin/Debug/net48
if [ -z "$DISPLAY" ]; then
  n=97; while [ -e /tmp/.X$n-lock ]; do n=$((n+1)); done
  # -noreset: each test is the only client, and one that connects while the server resets is refused.
  Xvfb :$n -screen 0 1280x1024x24 -nolisten tcp -noreset >/dev/null 2>&1 & xvfb=$!
  export DISPLAY=:$n; sleep 1
fi
export MONO_IOMAP=all PATH="$PWD/stubs:$PATH"
pass=0; fail=0
for t in $(cd $bin && mono Tests.exe --list | grep -E "${1:-.}"); do
  home=$(mktemp -d)
  if (cd $bin && HOME=$home LANG=fr_FR.UTF-8 timeout 300 mono Tests.exe "$t" > $home/out.txt 2>&1); then
    pass=$((pass+1)); echo "ok   $t"
  else
    fail=$((fail+1)); echo "FAIL $t"; tail -40 $home/out.txt
  fi
  rm -rf "$home"
done
[ -n "$xvfb" ] && kill $xvfb
echo "$pass passed, $fail failed"
[ $fail -eq 0 ]
