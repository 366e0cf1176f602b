#!/bin/sh
# Builds the program and starts it in the work folder (./work, or $WORK), which serves as its
# source folder (sourcedir "."). The folder is prepared first: the TUI library stand-in built with
# cl65 for each target under the names that the compile lines use, the command processor stand-in
# as comprci.bat, and the browser stand-in where the Help links' command reaches it. Mono runs a
# program path with "\" as the same path with "/" only when a file of the first name is
# executable, so .\comprci.bat and the browser's name with "\" are made executable files too.
# With --prepare it only prepares the folder.
set -e
root=$(cd "$(dirname "$0")" && pwd)
work=${WORK:-$root/work}
mkdir -p "$work/C:/Program Files/Internet Explorer"
cd "$work"
ln -sf "$root/stubs/comprci.bat" comprci.bat
touch '.\comprci.bat' && chmod +x '.\comprci.bat'
ln -sf "$root/stubs/iexplore.exe" 'C:/Program Files/Internet Explorer/iexplore.exe'
ln -sf "$root/stubs/iexplore.exe" 'C:\Program Files\Internet Explorer\iexplore.exe'
for t in c64:tuilib.O c128:tuilib128.o plus4:tuilibp4.o apple2enh:tuilibap.o atari:tuilibat.O atmos:tuiliboa.O; do
    cl65 -c -t "${t%%:*}" -o ".\\${t#*:}" "$root/stubs/tui/tuilib.c"
done
[ "$1" = "--prepare" ] && exit 0
# The plus/4 compile line puts its switch, and so its -I, after the source file, where cl65 no
# longer applies it to that file: cc65 finds the TUI headers through CC65_INC too.
export CC65_INC="$root/stubs/tui"
dotnet build "$root/src" -v q -nologo
exec mono "$root/src/bin/Debug/net48/WindowsApplication1.exe"
