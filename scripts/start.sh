#!/usr/bin/env bash
# Sets up (setup.sh), starts two stand-in recorders (127.0.0.1:5025 and 127.0.0.2:5025, answering
# from stubs/channels.example) and starts the program on the display ($DISPLAY, or a virtual one
# when there is none).
set -euo pipefail
cd "$(dirname "$0")/.."
bash scripts/setup.sh

for address in 127.0.0.1 127.0.0.2; do
  mono stubs/Recorder/bin/Debug/net48/Recorder.exe "$address" 5025 "$PWD/stubs/channels.example" &
done

cd src/bin/Debug/net48
if [ -n "${DISPLAY:-}" ]; then
  MONO_IOMAP=all mono samp1.exe
else
  MONO_IOMAP=all xvfb-run -a -s "-screen 0 1920x1200x24" mono samp1.exe
fi
