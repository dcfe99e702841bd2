#!/bin/bash
# Builds every part (Lannoto, the stand-ins in stubs/, TORVANIX) and runs all tests under Mono,
# installing Mono, Xvfb and CUPS with a PDF printer first when they are missing.
set -e
cd "$(dirname "$0")"
need=""
command -v mono >/dev/null || need="$need mono-complete"
command -v xvfb-run >/dev/null || need="$need xvfb xauth"
command -v cupsd >/dev/null || need="$need cups printer-driver-cups-pdf"
if [ -n "$need" ]; then
  apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $need >/dev/null
fi
# Printing needs a printer: a PDF printer on a local CUPS.
pgrep -x cupsd >/dev/null || cupsd
for i in 1 2 3 4 5; do lpstat -r >/dev/null 2>&1 && break; sleep 1; done
lpstat -d 2>/dev/null | grep -q PDF || { lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null && lpadmin -d PDF; }
runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
export MONO_IOMAP=all
passed=0; failed=0; status=0
for project in tests/*/*.??proj; do
  dotnet build "$project" -nologo -v q -clp:NoSummary
  assembly="$(dirname "$project")/bin/Debug/net48/$(basename "${project%.*}").dll"
  xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" "$assembly" -noshadow | tee /tmp/xunit.out || status=1
  total=$(sed -n 's/.*Total: \([0-9]*\), Errors: \([0-9]*\), Failed: \([0-9]*\), Skipped: \([0-9]*\).*/\1 \2 \3 \4/p' /tmp/xunit.out)
  set -- $total
  passed=$((passed + ${1:-0} - ${2:-0} - ${3:-0} - ${4:-0})); failed=$((failed + ${2:-1} + ${3:-0}))
done
echo "$passed passed, $failed failed"
[ "$status" = 0 ] && [ "$failed" = 0 ]
