#!/bin/sh
# Installs what the suite needs on a new Debian machine, builds every part into bin/ and runs the tests.
set -e
cd "$(dirname "$0")"
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null || ! command -v ffmpeg >/dev/null; then
    apt-get update -q
    DEBIAN_FRONTEND=noninteractive apt-get install -y -q mono-complete xvfb xauth ffmpeg libsqlite3-0 xdg-utils \
        lame flac wavpack vorbis-tools twolame
fi
dotnet build PelraVex.slnx -nologo -v q
MONO_IOMAP=all xvfb-run -a -s "-screen 0 1280x1024x24" dotnet test tests/Tests.vbproj --no-build -nologo
