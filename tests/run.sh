#!/usr/bin/env bash
# Builds the program, its stand-ins and the tests, then runs the tests under Xvfb with mono, with
# Documents ($HOME under Mono) in a temporary folder.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build -nologo -v q -clp:ErrorsOnly tests/Downloader.Tests.vbproj
pacchetti=$(dotnet nuget locals global-packages --list | sed 's/^global-packages: //')
documenti=$(mktemp -d)
trap 'rm -rf "$documenti"' EXIT
HOME=$documenti MONO_IOMAP=all xvfb-run -a mono "$pacchetti/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" \
    tests/bin/Debug/net48/Downloader.Tests.dll -parallel none "$@"
