#!/usr/bin/env bash
# Builds and starts the program with its stand-ins: the service replacement (stubs/ServiceLogical)
# serves servizio/files, with the stand-in setup (stubs/Setup) under the package named by the
# setting Pacchetto, and writes servizio/journal.txt; it is stopped when the program ends.
set -euo pipefail
cd "$(dirname "$0")"
for progetto in src/Downloader.vbproj stubs/ServiceLogical/ServiceLogical.vbproj stubs/Setup/Setup.vbproj; do
    dotnet build -nologo -v q -clp:ErrorsOnly "$progetto"
done
pacchetto=$(sed -n '/name="Pacchetto"/{n;s/.*<value>\(.*\)<\/value>.*/\1/p}' src/app.config)
mkdir -p "servizio/files/$pacchetto"
cp stubs/Setup/bin/Debug/net48/Setup.exe "servizio/files/$pacchetto/"
(cd servizio && exec mono ../stubs/ServiceLogical/bin/Debug/net48/ServiceLogical.exe) &
servizio=$!
trap 'kill $servizio' EXIT
sleep 1
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then
    mono src/bin/Debug/net48/Downloader.exe
else
    xvfb-run -a mono src/bin/Debug/net48/Downloader.exe
fi
