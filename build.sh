#!/usr/bin/env bash
# ./build.sh                          build every project
# ./build.sh test                     build, then run all tests under Xvfb and Mono
# ./build.sh run <Program> [Form]     build, then start HotkeyManager, WindowsUtilities or
#                                     Windows10Manager (optionally on one form) under Xvfb and Mono
set -euo pipefail
cd "$(dirname "$0")"
dotnet build W10M.slnx -nologo -v q -clp:ErrorsOnly
export MONO_IOMAP=all
# Windows10Manager starts Environment.SystemDirectory & "\diskpart.exe", and SystemDirectory is empty
# under Mono. Mono then wants an executable file named "\diskpart.exe" in the current folder and a
# readable /diskpart.exe (the name with its backslash turned), so the stand-in goes to both.
diskpart_stand_in() {
    install -m 755 "$root/stubs/DiskPart/bin/Debug/net48/diskpart.exe" './\diskpart.exe'
    install -m 755 "$root/stubs/DiskPart/bin/Debug/net48/diskpart.exe" /diskpart.exe
}
root="$(pwd)"
case "${1:-}" in
test)
    runner="$(dotnet nuget locals global-packages -l | sed 's/^global-packages: //')xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
    scratch="$(mktemp -d)"
    # The registry the tests touch is their own: Mono keeps HKCU under $HOME and HKLM under MONO_REGISTRY_PATH.
    # So are their temp files (TMPDIR).
    export HOME="$scratch/home" MONO_REGISTRY_PATH="$scratch/registry" TMPDIR="$scratch/tmp"
    mkdir -p "$HOME" "$MONO_REGISTRY_PATH" "$TMPDIR"
    cd tests/bin/Debug/net48
    diskpart_stand_in
    xvfb-run -a -s "-screen 0 1280x1024x24" mono "$runner" Tests.dll -xml "$scratch/results.xml" -noshadow -parallel none || true
    passed=$(grep -o 'passed="[0-9]*"' "$scratch/results.xml" | head -1 | grep -o '[0-9]*' || echo 0)
    failed=$(grep -o 'failed="[0-9]*"' "$scratch/results.xml" | head -1 | grep -o '[0-9]*' || echo 1)
    rm -rf "$scratch"
    echo "$passed passed, $failed failed"
    [ "$failed" = 0 ] && [ "$passed" != 0 ]
    ;;
run)
    program="$2"; shift 2
    dir="002_HotkeyManager"; [ "$program" = WindowsUtilities ] && dir="003_WindowsUtilities"
    [ "$program" = Windows10Manager ] && dir="004_Windows10Manager"
    cd "$dir/src/bin/Debug/net48"
    [ "$program" = Windows10Manager ] && diskpart_stand_in
    exec xvfb-run -a -s "-screen 0 1280x1024x24" mono "$program.exe" "$@"
    ;;
esac
