#!/usr/bin/env bash
# Installs what the build and the tests need (Debian's Mono, Xvfb, the ACPI compiler), builds
# the program and the tests, and runs the tests under Mono on a virtual display.
set -euo pipefail
cd "$(dirname "$0")/.."
need=()
command -v mono >/dev/null || need+=(mono-complete)
command -v xvfb-run >/dev/null || need+=(xvfb xauth)
command -v iasl >/dev/null || need+=(acpica-tools)
command -v javac >/dev/null || need+=(default-jdk-headless)
if [ ${#need[@]} -gt 0 ]; then
  apt-get update -q
  DEBIAN_FRONTEND=noninteractive apt-get install -y -q --no-install-recommends "${need[@]}"
fi
dotnet build src/EldeVio.vbproj -nologo -v q
dotnet build tests/EldeVio.Tests.vbproj -nologo -v q
cd tests/bin/Debug
export MONO_IOMAP=all
# The settings that the tests save go to a folder of their own, new for each run.
export XDG_DATA_HOME="$PWD/settings"
rm -rf "$XDG_DATA_HOME"
set +e
xvfb-run -a -s "-screen 0 1280x1024x24" mono xunit.console.exe EldeVio.Tests.dll -noshadow -noappdomain | tee ../../test-output.txt
rc=${PIPESTATUS[0]}
set -e
sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' ../../test-output.txt |
  while read -r total errors failed skipped; do
    echo "$((total - errors - failed - skipped)) passed, $((errors + failed)) failed, $skipped skipped"
  done
exit "$rc"
