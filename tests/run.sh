#!/usr/bin/env bash
# Builds the program and its tests, then runs the tests under Xvfb with the program's Hebrew culture.
# Prints xunit's summary and a closing line 'N passed, N failed'. A run that hangs prints Mono's thread dump after 15 minutes and ends.
set -uo pipefail
cd "$(dirname "$0")"
# The e-mail tests send through the SMTP stand-in: its certificate first, trusted by Mono here.
bash ../stubs/SmtpStandIn/make-cert.sh || exit 1
dotnet build Renterel.Tests.vbproj -nologo -v q || exit 1
cd bin/Debug
export LANG=he_IL.UTF-8
xvfb-run -a -s "-screen 0 1280x1024x24" timeout -k 10 -s QUIT 900 mono xunit.console.exe Renterel.Tests.dll -noappdomain -parallel none | tee xunit.log
rc=${PIPESTATUS[0]}
line=$(grep -E "Total: [0-9]+" xunit.log | tail -1)
[ -n "$line" ] || { echo "0 passed, 1 failed"; exit 1; }
total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$line"); failed=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$line")
errors=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$line"); skipped=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$line")
echo "$((total - failed - skipped)) passed, $((failed + errors)) failed"
exit $rc
