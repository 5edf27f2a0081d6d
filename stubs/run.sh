#!/bin/sh
# Runs a command (default: the program) in the run folder, run/, with the Windows folders the
# program uses laid out below it, the host stand-ins first on PATH and MONO_IOMAP=all.
set -e
REPO=$(cd "$(dirname "$0")/.." && pwd)
RUN="$REPO/run"
HOST="$REPO/stubs/bin/Debug/net48/WindowsHost.exe"
mkdir -p "$RUN/bin" "$RUN/C:/Program Files/BCX/Bin" "$RUN/C:/Program Files/Catalina/Demos" \
  "$RUN/C:/Program Files/tcc" "$RUN/C:/propeller/icons"
# One drive: with two folders "c:" and "C:", Mono maps a new file's path into whichever it finds first.
[ -e "$RUN/c:" ] || ln -s C: "$RUN/c:"
cp "$REPO/stubs/blank256192.bmp" "$RUN/c:/propeller/icons/"
# PrintFileSize's FileInfo is not mapped: it looks for this literal name, a hard link (Mono gives
# a symbolic link's own length), which the catalina stand-in rewrites in place.
touch "$RUN/C:/Program Files/Catalina/Demos/New.binary"
ln -f "$RUN/C:/Program Files/Catalina/Demos/New.binary" "$RUN/c:\\program files\\catalina\\demos\\New.binary"
for NAME in cat2.bat bcx.bat catalina.bat; do
  printf '#!/bin/sh\nexec mono "%s" "$(basename "$0")" "$@"\n' "$HOST" > "$RUN/bin/$NAME"
  chmod +x "$RUN/bin/$NAME"
done
cp "$HOST" "$RUN/bin/RunDll32.exe"
chmod +x "$RUN/bin/RunDll32.exe"
export PATH="$RUN/bin:$PATH" MONO_IOMAP=all
cd "$RUN"
if [ $# -eq 0 ]; then set -- mono "$REPO/src/bin/Debug/net48/WindowsApplication1.exe"; fi
exec "$@"
