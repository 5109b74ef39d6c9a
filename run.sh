#!/usr/bin/env bash
# ./run.sh test  installs what is needed, builds everything and runs the tests.
# ./run.sh       builds and starts goTranslateIt.
# Both start the stand-ins of stubs/ first: the translation service, a display when none is
# set, and the sound card and network stand-ins described in README.md.
set -euo pipefail
cd "$(dirname "$0")"
sudo=$([ "$(id -u)" = 0 ] || echo sudo)
if ! command -v mono >/dev/null || ! command -v Xvfb >/dev/null || ! command -v espeak-ng >/dev/null; then
  $sudo apt-get update -qq
  DEBIAN_FRONTEND=noninteractive $sudo apt-get install -y -qq mono-complete xvfb espeak-ng >/dev/null
fi
# No internet here: the Translate button pings www.google.com, which this points at this machine.
grep -q " www.google.com" /etc/hosts || echo "127.0.0.1 www.google.com" | $sudo tee -a /etc/hosts >/dev/null
# No sound card here: what the program plays is written to /tmp/played.wav.
grep -qs played.wav /etc/asound.conf ||
  echo 'pcm.!default { type file  slave.pcm "null"  file "/tmp/played.wav"  format "wav" }' | $sudo tee -a /etc/asound.conf >/dev/null
export MONO_IOMAP=all

dotnet build -v q -nologo tests/goTranslateIt.Tests.vbproj
dotnet build -v q -nologo stubs/TranslatorService/TranslatorService.vbproj

pids=()
trap 'kill "${pids[@]}" 2>/dev/null || true' EXIT
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :99 -screen 0 1024x768x24 >/dev/null 2>&1 & pids+=($!)
  export DISPLAY=:99
fi
mono stubs/TranslatorService/bin/Debug/net48/TranslatorService.exe & pids+=($!)
for _ in $(seq 100); do (exec 3<>/dev/tcp/127.0.0.1/8733) 2>/dev/null && break; sleep 0.2; done

if [ "${1:-}" = test ]; then
  packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
  mono "$packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" tests/bin/Debug/net48/goTranslateIt.Tests.dll
else
  mono goTranslateIt/bin/Debug/net48/goTranslateIt.exe
fi
