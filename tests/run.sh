#!/usr/bin/env bash
# Installs what the build and tests need, builds, and runs all tests under Xvfb.
set -e
cd "$(dirname "$0")/.."
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null || ! command -v xauth >/dev/null || ! command -v cert-sync >/dev/null || ! command -v openssl >/dev/null; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-complete xvfb xauth openssl >/dev/null
fi
dotnet build tests/TSViewer.Tests.vbproj -nologo -v q
bash stubs/web-setup.sh
cd tests/bin/Debug/net48
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" mono --debug \
  ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe TSViewer.Tests.dll -parallel none -noshadow "$@"
