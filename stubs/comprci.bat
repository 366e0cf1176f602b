#!/bin/sh
# Stand-in for the Windows command processor running comprci.bat. The program writes its compile
# line to the batch file <sourcedir>\comprci.bat (one file name, backslash included) and runs
# <sourcedir>\comprci.bat, which Mono runs as <sourcedir>/comprci.bat, this script, when that file
# has its exec bit (the start script gives it one, and rewriting the file keeps it). The script
# runs the batch file's line with sh, backslashes kept.
bat="$(dirname "$0")\\comprci.bat"
printf 'comprci.bat: %s\n' "$(cat "$bat")"
eval "$(sed 's/\\/\\\\/g' "$bat")"
