#!/bin/bash
# Builds the program and its tests, runs every test under Xvfb with Mono, and ends with the line
# "N passed, N failed". Exits non-zero when a test fails or none ran.
set -e
cd "$(dirname "$0")/.."
dotnet build tests/VortexSizer.Tests -nologo -v q
out=tests/VortexSizer.Tests/bin/Debug/net48
packages=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
cp "$packages"/xunit.runner.console/2.9.3/tools/net48/* "$out"/
export MONO_IOMAP=all
# The local mail server that receives the quote requests (System.Web.Mail sends to localhost:25).
export VORTEX_MAILDIR=$(mktemp -d)/maildir
/usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:25 -c aiosmtpd.handlers.Mailbox "$VORTEX_MAILDIR" &
smtpd=$!
trap 'kill $smtpd 2>/dev/null' EXIT
# The local print queue: CUPS with a PDF printer (cups-pdf writes each job to ~/PDF).
pgrep -x cupsd >/dev/null || cupsd || true
for i in $(seq 20); do lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.5; done
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null || true
lpadmin -d PDF || true
xml=$(mktemp)
timeout 1800 xvfb-run -a -s "-screen 0 1024x768x24" mono "$out"/xunit.console.exe "$out"/VortexSizer.Tests.dll \
    -parallel none -noshadow -xml "$xml" "$@" || true
python3 - "$xml" <<'PY'
import sys, xml.etree.ElementTree as ET
try:
    a = ET.parse(sys.argv[1]).getroot().find("assembly")
    passed, failed = int(a.get("passed")), int(a.get("failed")) + int(a.get("errors", 0))
except Exception:
    passed, failed = 0, 1
print(f"{passed} passed, {failed} failed")
sys.exit(1 if failed or not passed else 0)
PY
