#!/usr/bin/env bash
# Stand-in for the board: this terminal. Builds the program and stubs/ptyserial.c, links COM1 in
# the run folder (ignored by git) to one end of a socat pty pair whose other end is this
# terminal, then starts Dashboard.exe there with the library preloaded. What the program sends
# shows here; each line typed here reaches the program as a line from the board.
# Closing the window ends the script.
set -e
cd "$(dirname "$0")/.."
dotnet build src -nologo -v q
mkdir -p run
cc -shared -fPIC -o run/ptyserial.so stubs/ptyserial.c -ldl
cd run
rm -f COM1
(
    while [ ! -e COM1 ]; do sleep 0.1; done
    LD_PRELOAD="$PWD/ptyserial.so" mono ../src/bin/Debug/net48/Dashboard.exe
    kill $$
) &
exec socat pty,raw,echo=0,link=COM1 STDIO
