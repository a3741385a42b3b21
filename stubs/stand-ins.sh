# Sourced by stubs/start and stubs/test. Builds the Windows stand-ins and puts them where Mono looks
# for the programs the code starts: on PATH for bare names such as regedit.exe, and under /windows
# for its C:\windows paths (Mono drops the drive letter).
STUBS="$(cd "$(dirname "${BASH_SOURCE[0]}")" && pwd)"
dotnet build -nologo -v q "$STUBS/regedit" > /dev/null || { echo "building the regedit stand-in failed" >&2; exit 1; }
mkdir -p /windows/system32
ln -sf "$STUBS/regedit.exe" /windows/regedit.exe
ln -sf "$STUBS/rstrui.exe" /windows/system32/rstrui.exe
export PATH="$STUBS:$PATH"
