#!/usr/bin/env bash
# Builds the program and its tests, then runs every test under Mono and Xvfb.
set -euo pipefail
cd "$(dirname "$0")/.."
out="$PWD/out/tests"
dotnet build tests/VeldeTor.Tests/VeldeTor.Tests.vbproj -o "$out" -nologo -v q
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net472"
cp "$runner"/* "$out"/
# The explorer stand-in is on the PATH, as in the start command.
export PATH="$PWD/stubs/explorer:$PATH"
# Selenium looks for chromedriver.exe beside the program: Debian's chromium-driver under that name.
cp -L /usr/bin/chromedriver "$out/chromedriver.exe"
# The e-payment portals' stand-in on loopback, and Chromium's setting that leads there.
bash stubs/Portals/setup.sh "$out/portal"
rm -f "$out/portal-record.txt"
python3 stubs/Portals/server.py "$out/portal/portal.crt" "$out/portal/portal.key" "$out/portal-record.txt" &
portal=$!
trap 'kill $portal' EXIT
# The user's settings that Mono keeps (its registry, the file dialogs' last folder) start empty each
# run, as for a new user: a folder remembered from an earlier run may be gone, and Mono's file dialog
# then saves nothing.
rm -rf "$out/home"; mkdir -p "$out/home"
export HOME="$out/home"
cd "$out"
# A window manager gives the windows focus, so forms get their Activated event as on a desktop.
# A run that hangs (a window nobody answers) prints Mono's thread dump after 20 minutes and fails.
# Mono can also hang unloading the tests' domain once the last test is reported (its timer thread
# aborted while sorting): a minute after "Finished:" the runner is stopped, and the reported results
# decide.
: > run.log
(until grep -q "Finished:" run.log; do sleep 5; done; sleep 60; pkill -KILL -f "^mono xunit.console.exe") &
watch=$!
set +e
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" bash -c 'openbox > /dev/null 2>&1 & sleep 1; timeout -k 30 -s QUIT 1200 mono xunit.console.exe VeldeTor.Tests.dll -parallel none -noshadow' > run.log 2>&1
rc=$?
cat run.log
kill $watch 2>/dev/null
if [ $rc -ne 0 ] && ! grep -q "TEST EXECUTION SUMMARY" run.log && grep -q "Finished:" run.log && ! grep -q -E "\[FAIL\]|\[FATAL" run.log; then
  echo "The runner hung after the run finished; no test failed."
  rc=0
fi
exit $rc
