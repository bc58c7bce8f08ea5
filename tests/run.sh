#!/usr/bin/env bash
# Installs what the tests need, starts the stand-ins, builds the program and its tests, and runs
# every test under Mono on a virtual display.
set -eu
cd "$(dirname "$0")/.."
need=""
command -v mono >/dev/null || need="$need mono-complete"
command -v xvfb-run >/dev/null || need="$need xvfb xauth"
command -v openssl >/dev/null || need="$need openssl"
command -v cupsd >/dev/null && command -v gs >/dev/null || need="$need cups-daemon ghostscript"
[ -x /usr/lib/postgresql/15/bin/pg_ctl ] || need="$need postgresql"
if [ -n "$need" ]; then
  apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $need >/dev/null
fi
bash stubs/SqlServer/start.sh --reset
bash stubs/start.sh
dotnet build tests/ITDepartment.Tests.vbproj -c Debug -nologo -v q
# The desktop's opener and browser: its stand-in (stubs/Browser) first on PATH.
export PATH=$PWD/stubs/Browser:$PATH
# The runner runs in the tests' folder with their config as its own, without app domains: the
# program's settings come from that config, and no domain unload finalizes the forms. The
# settings that tests save go to a folder of this run's own.
cd tests/bin/Debug/net48
cp ~/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/{xunit.console.exe,xunit.abstractions.dll,xunit.runner.utility.net452.dll,xunit.runner.reporters.net452.dll} .
cp ITDepartment.Tests.dll.config xunit.console.exe.config
rm -rf appdata
# Each test class runs in a process of its own, as the program would start afresh: the forms'
# default instances and the module's globals are not handed from one class to the next. All
# run on one virtual display.
# libgdiplus may abort the runner while it frees fonts at exit, after the results are written:
# Mono's crash reporter, which can hang there, is off (no-gdb-backtrace), and a class that exits
# so counts by its results file (no failure, no error).
export XDG_DATA_HOME=$PWD/appdata LANG=en_GB.UTF-8 LC_ALL=en_GB.UTF-8 MONO_IOMAP=all MONO_DEBUG=no-gdb-backtrace
classes=$(grep -l "<Fact>\|<Theory>" ../../../*.vb | xargs -n1 basename | sed 's/\.vb$//' | tr '\n' ' ')
rm -f results-*.xml
xvfb-run -a -s "-screen 0 1280x1024x24" bash -c 'failed=0
for class in '"$classes"'; do
  timeout -k 10 900 mono xunit.console.exe ITDepartment.Tests.dll -parallel none -noshadow -noappdomain -verbose -class "ITDepartment.Tests.$class" -xml "results-$class.xml" ||
    { [ -s "results-$class.xml" ] && ! grep -o " \(failed\|errors\)=\"[0-9]*\"" "results-$class.xml" | grep -qv "=\"0\""; } || failed=1
done
exit $failed'
