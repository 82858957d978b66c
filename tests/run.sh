#!/usr/bin/env bash
# Builds FenraVo and its tests, then runs the tests under Mono on a virtual display.
set -e
cd "$(dirname "$0")/.."
# Windows print goes to the PDF print queue (cups-pdf, README); cupsd is started only when it is not running.
lpstat -r 2>/dev/null | grep -q "is running" || cupsd
lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -P /usr/share/ppd/cups-pdf/CUPS-PDF_opt.ppd
lpadmin -d PDF
dotnet build tests/FenraVo.Tests/FenraVo.Tests.vbproj -c Release -nologo -v q
runner=$(ls ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net472/xunit.console.exe)
MONO_IOMAP=all xvfb-run -a mono "$runner" tests/FenraVo.Tests/bin/Release/net48/FenraVo.Tests.dll -noshadow -appdomains denied -parallel none "$@"
