#!/usr/bin/env bash
# Builds everything and runs every test project under Mono inside Xvfb; ends with "N passed, N failed".
# Arguments go to the NUnit console runner (e.g. --where "class == StartTests").
# A test project still running after 20 minutes prints its threads (SIGQUIT), is stopped and runs once more.
set -uo pipefail
cd "$(dirname "$0")/.." && root=$PWD
export MONO_IOMAP=all
dotnet build zenmeFen.sln -c Release -nologo -v q || exit 1
runner=$(ls -d "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/nunit.consolerunner/3.16.3/tools/nunit3-console.exe)
# The stand-ins the program's jobs reach: the radio on a pseudo-terminal, the web site, speech and mail into files.
out=$(mktemp -d)
export XDG_DATA_HOME=$out/data XDG_CONFIG_HOME=$out/config RADIO_DIR=$out/radio ZENMEFEN_SPEECH_WAV_DIR=$out/speech ZENMEFEN_OUTBOX=$out/outbox ZENMEFEN_WEB_DATA=$out/web
mkdir -p "$ZENMEFEN_SPEECH_WAV_DIR"
stubs/web/web.sh start
stubs/printer/printer.sh
stubs/browser/browser.sh
install -D -m 644 "zenmeFen/src/Release notes.txt" "/ZenmeFen/Release notes.txt"
trap '"$root"/stubs/radio/radio.sh stop; "$root"/stubs/web/web.sh stop' EXIT
passed=0; failed=0; status=0
for dll in tests/*/bin/Release/net48/*.Tests.dll; do
  result="$(dirname "$dll")/TestResult.xml"
  for try in 1 2; do
    # Each try starts from a fresh radio and fresh settings.
    rm -rf "$result" "$XDG_DATA_HOME" "$XDG_CONFIG_HOME"
    eval "$(stubs/radio/radio.sh start)"
    xvfb-run -a -s "-screen 0 1600x1200x24" timeout -s QUIT -k 30 1200 env LD_PRELOAD="$RADIO_PRELOAD" mono "$runner" "$dll" --inprocess --workers=1 --result="$result" --noheader --labels=Before "$@"
    rc=$?
    [ $rc -eq 124 ] || [ $rc -eq 137 ] || break
    echo "$dll: still running after 20 minutes (its threads are printed above)"
    rm -f "$result"
  done
  [ $rc -eq 0 ] || status=1
  if [ -f "$result" ]; then
    line=$(grep -m1 -o '<test-run [^>]*>' "$result")
    p=$(sed -E 's/.* passed="([0-9]+)".*/\1/' <<<"$line"); f=$(sed -E 's/.* failed="([0-9]+)".*/\1/' <<<"$line")
    passed=$((passed + p)); failed=$((failed + f))
  else
    status=1; failed=$((failed + 1))
  fi
done
echo "$passed passed, $failed failed"
[ "$failed" -eq 0 ] && exit $status || exit 1
