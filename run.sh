#!/usr/bin/env bash
# Installs what this machine lacks, builds, then runs the tests (test) or starts the program (start),
# under Mono in the Latin-1 locale, on $DISPLAY or else on Xvfb.
set -euo pipefail
cd "$(dirname "$0")"
packages="mono-devel libmono-system-windows-forms4.0-cil libgdiplus xvfb xauth locales"
if ! dpkg -s $packages >/dev/null 2>&1; then
  apt-get update -q
  DEBIAN_FRONTEND=noninteractive apt-get install -y -q $packages
fi
locale -a | grep -qx en_US.iso88591 || localedef -i en_US -f ISO-8859-1 en_US.ISO-8859-1
export LANG=en_US.ISO-8859-1
display() { if [ -n "${DISPLAY:-}" ]; then "$@"; else xvfb-run -a "$@"; fi; }
case "${1:-}" in
  test)
    dotnet build tests/PlumSLPConverter.Tests.vbproj
    runner="$(dotnet msbuild tests/PlumSLPConverter.Tests.vbproj -getProperty:NuGetPackageRoot)/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
    display mono "$runner" tests/bin/Debug/net48/PlumSLPConverter.Tests.dll -parallel none ;;
  start)
    dotnet build src/PlumSLPConverter.vbproj
    display mono src/bin/Debug/net48/PlumSLPConverter.exe ;;
  *)
    echo "usage: bash run.sh test|start" >&2
    exit 2 ;;
esac
