#!/usr/bin/env bash
# Starts ZFolio against the photo service stand-in of stubs/, with the demo account demo / demo.
# Its settings go to the registry under .demo/ (as HOME), not to the user's own; the first
# start writes ServiceURL there. Arguments go to ZFolio.exe, for example .jpg files to queue.
set -e
here=$(cd "$(dirname "$0")" && pwd)
dotnet build "$here/src" -nologo -v q
dotnet build "$here/stubs" -nologo -v q
port=${PORT:-8731}
export HOME=$here/.demo MONO_IOMAP=all
key=$HOME/.mono/registry/CurrentUser/software/zfolio
if [ ! -f "$key/values.xml" ]; then
  mkdir -p "$key"
  printf '<values>\n<value name="ServiceURL"\ntype="string">http://127.0.0.1:%s/api</value>\n</values>\n' "$port" > "$key/values.xml"
fi
mono "$here/stubs/bin/Debug/net48/PhotoService.exe" "$port" demo demo "$HOME/photos" &
stub=$!
trap 'kill $stub' EXIT
sleep 1
mono "$here/src/bin/Debug/net48/ZFolio.exe" "$@"
