#!/usr/bin/env bash
# Builds everything (build.sh) and runs all tests: xunit's console runner under Mono, on a virtual X display,
# with a fresh home and temp folder, so the Mono registry, the settings and the single-copy locks start empty,
# and the fonts of fonts/fonts.conf, so the windows lay out as designed.
set -euo pipefail
cd "$(dirname "$0")"
bash build.sh
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net481/xunit.console.exe"
export HOME="$(mktemp -d)"
export TMPDIR="$HOME" MONO_IOMAP=all FONTCONFIG_FILE="$PWD/fonts/fonts.conf" LD_LIBRARY_PATH="$PWD/bin${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" bin/Mcb6.Tests.dll -noshadow -parallel none "$@"
