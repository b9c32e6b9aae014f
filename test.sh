#!/usr/bin/env bash
# Builds everything, then runs the xunit tests under Mono with Xvfb and prints "N passed, N failed".
set -u
cd "$(dirname "$0")"
dotnet build Pharma.sln -nologo -v q || exit 1
TESTBIN=tests/PharmaTests/bin/Debug/net48
export MONO_IOMAP=all
xvfb_pid=
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :97 -screen 0 1280x1024x24 -nolisten tcp >/dev/null 2>&1 &
  xvfb_pid=$!
  for i in $(seq 100); do xwininfo -root -display :97 >/dev/null 2>&1 && break; sleep 0.1; done
  export DISPLAY=:97
fi
RUNHOME=$(mktemp -d)
HOME=$RUNHOME timeout 1800 mono $TESTBIN/xunit.console.exe $TESTBIN/PharmaTests.dll -noshadow -noappdomain -parallel none "$@" 2>&1 | tee ./xunit.out
rc=${PIPESTATUS[0]}
[ -n "$xvfb_pid" ] && { kill "$xvfb_pid"; wait "$xvfb_pid" 2>/dev/null; }
rm -rf "$RUNHOME"
sum=$(grep -E 'Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+, Skipped: [0-9]+' ./xunit.out | tail -1)
if [ -n "$sum" ]; then
  t=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$sum"); e=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$sum")
  f=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$sum"); s=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$sum")
  echo "$((t - f - s)) passed, $((f + e)) failed, $s skipped"
fi
exit "$rc"
