#!/usr/bin/env bash
# Builds everything and runs every test project under Mono inside Xvfb; ends with "N passed, N failed".
# Arguments go to the NUnit console runner (e.g. --where "class == StartTests").
set -uo pipefail
cd "$(dirname "$0")/.."
export MONO_IOMAP=all
dotnet build zenmeFen.sln -c Release -nologo -v q || exit 1
runner=$(ls -d "${NUGET_PACKAGES:-$HOME/.nuget/packages}"/nunit.consolerunner/3.16.3/tools/nunit3-console.exe)
# The stand-ins the program's jobs reach: the radio on a pseudo-terminal, the web site, speech and mail into files.
out=$(mktemp -d)
export XDG_DATA_HOME=$out/data XDG_CONFIG_HOME=$out/config RADIO_DIR=$out/radio ZENMEFEN_SPEECH_WAV_DIR=$out/speech ZENMEFEN_OUTBOX=$out/outbox ZENMEFEN_WEB_DATA=$out/web
mkdir -p "$ZENMEFEN_SPEECH_WAV_DIR"
eval "$(stubs/radio/radio.sh start)"
stubs/web/web.sh start
stubs/printer/printer.sh
trap 'stubs/radio/radio.sh stop; stubs/web/web.sh stop' EXIT
passed=0; failed=0; status=0
for dll in tests/*/bin/Release/net48/*.Tests.dll; do
  result="$(dirname "$dll")/TestResult.xml"
  rm -f "$result"
  xvfb-run -a -s "-screen 0 1600x1200x24" env LD_PRELOAD="$RADIO_PRELOAD" mono "$runner" "$dll" --inprocess --workers=1 --result="$result" --noheader "$@" || status=1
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
