#!/usr/bin/env bash
# Starts the program (008_main's main.exe) with the stand-ins it talks to, the guest and plug-in web
# services (stubs/guest, stubs/plugin); under Xvfb when there is no display. Builds first if needed.
cd "$(dirname "$0")"
export MONO_IOMAP=all
export MONO_MANAGED_WATCHER=1
# The program's event log (Settings, Event Log): Mono keeps none without a folder of its own.
export MONO_EVENTLOG_TYPE=local:$HOME/.mono/eventlog
[ -f 008_main/src/bin/Debug/main.exe ] || dotnet build build.slnx -nologo -v q || exit 1
mono stubs/guest/bin/Debug/guestservice.exe & guest=$!
mono stubs/plugin/bin/Debug/pluginservice.exe & plugin=$!
trap 'kill $guest $plugin' EXIT
sleep 1
if [ -n "$DISPLAY" ]; then
  mono 008_main/src/bin/Debug/main.exe
else
  xvfb-run -a mono 008_main/src/bin/Debug/main.exe
fi
