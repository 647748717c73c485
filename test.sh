#!/usr/bin/env bash
# Builds every part (PCControl.slnx) and runs every test project under Mono.
set -u
cd "$(dirname "$0")"
dotnet build PCControl.slnx -nologo -v q || exit 1
export MONO_IOMAP=all
if [ -z "${DISPLAY:-}" ]; then
  Xvfb :99 -noreset -screen 0 1280x1024x24 >/dev/null 2>&1 &
  xvfb=$!
  export DISPLAY=:99
  trap 'kill $xvfb 2>/dev/null' EXIT
  sleep 1
fi
runner=~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48
status=0
for dll in $(ls */tests/bin/Debug/*.Tests.dll); do
  echo "== $dll"
  # The runner runs from the test folder, so that the programs' folder (Application.StartupPath)
  # is the one the build filled.
  cp -n "$runner"/* "$(dirname "$dll")/"
  (cd "$(dirname "$dll")" && mono xunit.console.exe "$(basename "$dll")" -parallel none -noshadow) || status=1
done
exit $status
