#!/usr/bin/env bash
# Builds DiskSpaceReporter and starts it under Mono, with what Windows always has and Mono lacks.
set -eu
cd "$(dirname "$0")"
dotnet build src/DiskSpaceReporter.vbproj -nologo -v quiet -clp:ErrorsOnly
out=src/bin/Debug/net48
# The Run key of HKLM, which the Options window reads.
mkdir -p /etc/mono/registry/LocalMachine/software/microsoft/windows/currentversion/run
export COMPUTERNAME="${COMPUTERNAME:-$(hostname)}" MONO_IOMAP=all WMI_DRIVE_C="${WMI_DRIVE_C:-/}"
# A copy of Mono named after the program, so that a second copy finds the first one by its name.
[ -x "$out/DiskSpaceReporter" ] || cp "$(readlink -f "$(command -v mono)")" "$out/DiskSpaceReporter"
if [ -z "${DISPLAY:-}" ]; then
    export DISPLAY=:42
    Xvfb :42 -screen 0 1024x768x24 &
    until [ -e /tmp/.X11-unix/X42 ]; do sleep 0.2; done
    trayer --edge top --align right --widthtype request &
    trap "kill \$(jobs -p) 2>/dev/null; wait" EXIT
fi
"$out/DiskSpaceReporter" "$out/DiskSpaceReporter.exe"
