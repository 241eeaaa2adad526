#!/bin/bash
# Builds the tests and runs them with the console runner from their own folder (see the .vbproj),
# then prints the counts as one plain line. BROWSER=true: xdg-open hands the reports to a viewer
# that does nothing.
set -e
cd "$(dirname "$0")"
dotnet build -v q -nologo
cd bin/Debug/net48
set +e
MONO_IOMAP=all BROWSER=true xvfb-run -a mono xunit.console.exe HALETAKP.Tests.dll -noshadow -parallel none "$@" | tee sonuc.txt
kod=${PIPESTATUS[0]}
grep -o "Total: [0-9]*, Errors: [0-9]*, Failed: [0-9]*, Skipped: [0-9]*" sonuc.txt | tail -1 |
    awk -F'[:,] *' '{print $2 - $6 - $8 - $4 " passed, " $6 + $4 " failed, " $8 " skipped"}'
exit $kod
