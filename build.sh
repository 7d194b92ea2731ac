#!/bin/bash
# Builds the suite and its stand-ins into bin/, then runs every test under Xvfb, with the path shim
# and a temporary WINDRIVE_ROOT. Installs nothing; exits non-zero on any failure.
set -euo pipefail
cd "$(dirname "$0")"
mkdir -p bin
gcc -shared -fPIC -O2 -Wall -o bin/winpath.so stubs/winpath/winpath.c -ldl
dotnet build icqatest.sln -nologo -clp:ErrorsOnly

PACKAGES=$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')
WINDRIVE_ROOT=$(mktemp -d)
export WINDRIVE_ROOT
trap 'rm -rf "$WINDRIVE_ROOT"' EXIT
export PATH="$PWD/stubs/notepad:$PATH"
# One runner a test assembly: Mono aborts when one runner goes on to a second assembly. The VB tools
# find their files beside the exe only inside an app domain of bin/; the C# tests need none.
for tests in "bin/Tests.dll -appdomains required" "bin/PcSysInfoTests.dll -appdomains denied"; do
    xvfb-run -a env LD_PRELOAD="$PWD/bin/winpath.so" \
        mono "$PACKAGES/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" $tests -noshadow -parallel none "$@"
done
