#!/bin/bash
# Builds the program and its stand-ins and installs the stand-ins where the code's fixed paths lead
# under Mono. Then "bash run.sh test" runs every test, and "bash run.sh" starts the program in run/.
set -e
cd "$(dirname "$0")"
for stub in flcodec freelancer; do dotnet build -nologo -v q "stubs/$stub"; done
launcher() {
    mkdir -p "$(dirname "$1")"
    printf '#!/bin/sh\nexec mono "%s" "$@"\n' "$PWD/stubs/$2/bin/Debug/net48/$2.exe" > "$1"
    chmod +x "$1"
}
launcher "/Program Files/Microsoft Games/Freelancer/EXE/freelancer.exe" freelancer
launcher /greenDuckEXE/flcodec.exe flcodec
if [ "$1" = test ]; then
    dotnet build -nologo -v q tests
    exec xvfb-run -a mono ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe tests/bin/Debug/net48/tests.dll
fi
dotnet build -nologo -v q src
mkdir -p "run/C:\Users\belnovan\Documents\My Games\Freelancer\Accts\MultiPlayer" 'run/C:\greenDuckEXE'
cp src/bin/Debug/net48/template.txt 'run/C:\greenDuckEXE/template.txt'
cd run
if [ -z "$DISPLAY" ]; then exec xvfb-run -a mono ../src/bin/Debug/net48/our.exe; fi
exec mono ../src/bin/Debug/net48/our.exe
