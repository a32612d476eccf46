#!/usr/bin/env bash
# Builds and starts Boot Animation Previewer under Mono, with the update-server stand-in serving
# stubs/UpdateServer/www on port 8181 of this machine (reached through http_proxy) and, where
# there is no display, on a virtual one.
set -e
cd "$(dirname "$0")"
dotnet build 001_BootAnimationPreviewer/src/BootAnimationPreviewer.vbproj -nologo -v quiet
dotnet build stubs/UpdateServer/UpdateServer.vbproj -nologo -v quiet
mono stubs/UpdateServer/bin/Debug/net48/UpdateServer.exe stubs/UpdateServer/www 8181 &
server=$!
trap 'kill $server' EXIT
export MONO_IOMAP=all http_proxy=http://127.0.0.1:8181 no_proxy=
program="001_BootAnimationPreviewer/src/bin/Debug/net48/Boot Animation Previewer.exe"
if [ -n "$DISPLAY" ]; then
    mono "$program"
else
    xvfb-run -a -s "-screen 0 1280x1024x24" mono "$program"
fi
