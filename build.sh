#!/bin/sh
# Installs what the suite needs on a new Debian machine, builds every part into bin/ and runs the tests.
set -e
cd "$(dirname "$0")"
missing=0
for c in mono xvfb-run xauth xdotool ffmpeg lame flac wavpack oggenc twolame xdg-open; do
    command -v $c >/dev/null || missing=1
done
ldconfig -p | grep -q libsqlite3.so.0 || missing=1
dpkg -s fonts-liberation2 >/dev/null 2>&1 || missing=1
if [ $missing = 1 ]; then
    apt-get update -q
    DEBIAN_FRONTEND=noninteractive apt-get install -y -q mono-complete xvfb xauth xdotool ffmpeg libsqlite3-0 xdg-utils \
        lame flac wavpack vorbis-tools twolame fonts-liberation2
fi
# The Windows fonts the forms name get served fonts of close metrics (common/fonts.conf).
cp common/fonts.conf /etc/fonts/conf.d/35-pelravex-windows-fonts.conf
dotnet build PelraVex.slnx -nologo -v q
# The tests keep their settings and stores in a folder of their own, as on a new machine.
state=$(mktemp -d)
# The tests that play in the Player run a class a process: the Player forces a full garbage
# collection on each display tick, and that takes longer the more the other tests left in memory.
for tests in "FullyQualifiedName!~PlaybackTests&FullyQualifiedName!~LastFmTests" "FullyQualifiedName~PlaybackTests" "FullyQualifiedName~LastFmTests"; do
    XDG_DATA_HOME=$state/data XDG_CONFIG_HOME=$state/config MONO_IOMAP=all \
        xvfb-run -a -s "-screen 0 1280x1024x24" dotnet test tests/Tests.vbproj --no-build -nologo --filter "$tests"
done
