#!/usr/bin/env bash
# Builds the keyboard's stand-in, then runs all tests under Xvfb (./run.sh test) or builds and
# starts one program with the stand-in (./run.sh 001, 002 or 003).
set -euo pipefail
cd "$(dirname "$0")"
mkdir -p stubs/build
gcc -shared -fPIC -o stubs/build/libtec55.so stubs/tec55.c
gcc -shared -fPIC -o stubs/build/libTEC-55.so stubs/tec55.c
export LD_LIBRARY_PATH="$PWD/stubs/build${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH}"
case "${1:-}" in
  test) exec xvfb-run -a -s "-screen 0 1280x1024x24 -noreset" dotnet test TEC55.slnx ;;
  001) project=001_ProgramaExemplo55/src/ProgramaExemplo55.csproj ;;
  002) project=002_ExemploTEC55/src/ExemploTEC55.vbproj ;;
  003) project=003_TEC55CSharp/src/TEC55CSharp.csproj ;;
  *) echo "usage: $0 test | 001 | 002 | 003" >&2; exit 2 ;;
esac
dotnet build -nologo -v q "$project" >&2
exec mono "$(dirname "$project")/bin/Debug/net48/$(basename "${project%.*}").exe"
