#!/usr/bin/env bash
# ./run.sh test            installs what is missing, builds, and runs the tests under Xvfb
# ./run.sh [project.rtp]   builds when needed and starts the program on $DISPLAY
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
packages="mono-devel libmono-system-windows-forms4.0-cil xvfb xauth"
if ! dpkg -s $packages >/dev/null 2>&1; then
  sudo=""; [ "$(id -u)" = 0 ] || sudo=sudo
  $sudo apt-get update && $sudo apt-get install -y $packages
fi
export PATH="$here/stubs:$PATH" MONO_IOMAP=all
if [ "${1:-}" = test ]; then
  dotnet build "$here/tests" -nologo -v q
  runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
  xvfb-run -a mono "$runner" "$here/tests/bin/Debug/net48/VelbeVel.Tests.dll" -parallel none
else
  dotnet build "$here/src" -nologo -v q
  exec mono "$here/src/bin/Debug/net48/VelbeVel.exe" "$@"
fi
