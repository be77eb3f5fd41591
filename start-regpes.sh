#!/bin/bash
# Starts RegPes as a user would: the database, the settings the installer writes (when missing),
# a build when the sources changed, then RegPes.exe (under xvfb-run when there is no display).
# Arguments are RegPes's own (\DSN\station\user\level). The program stops at its licence check.
# With --try first, tests/TryRegPes runs instead (the same start less the licence check).
root=$(cd "$(dirname "$0")" && pwd)
exe="$root/RegPes/src/bin/Debug/net48/RegPes.exe"
"$root/RegPes/db/db.sh" start || exit 1

# The program is written for a Brazilian Portuguese locale (dd/mm/yyyy dates).
export LANG=pt_BR.UTF-8 MONO_IOMAP=all MONO_REGISTRY_PATH="$root/.registry"
# The stand-ins for the Windows programs the toolbar starts (calc.exe, psr.exe).
export PATH="$root/stubs/Windows:$PATH"
mkdir -p "$MONO_REGISTRY_PATH"
# The installer's settings, written only where they are missing: HKLM\SOFTWARE\Mitadex\8.0\Aplicativo
# and ...\8.0\Conexao, with the connection to the project's database beside DefaultUserID and DSNRelatorios.
sistema="$root/.out/regpes"
mkdir -p "$sistema/temp" "$sistema/Relatorios"
key="$MONO_REGISTRY_PATH/LocalMachine/software/mitadex/8.0"
setting() {  # setting <subkey> <name> <value>
  local f="$key/$1/values.xml"
  mkdir -p "$key/$1"
  [ -f "$f" ] || printf '<values>\n</values>\n' > "$f"
  grep -q "name=\"$2\"" "$f" && return
  sed -i "s|</values>|<value name=\"$2\" type=\"string\">$3</value>\n</values>|" "$f"
}
setting aplicativo DirSistema "$sistema/"
setting aplicativo DirTemp "$sistema/temp/"
setting aplicativo DirComp "$sistema/"
setting aplicativo ConfirmaFechamModulo 1
setting aplicativo MostraTituloToolbar 0
setting conexao DefaultUserID ADMIN
setting conexao DSNRelatorios ""
setting conexao Servidor 127.0.0.1
setting conexao Porta 3307
setting conexao BaseDados regpes
setting conexao Usuario regpes
setting conexao Senha regpes

proj="$root/RegPes/src/RegPes.vbproj"
if [ "$1" = "--try" ]; then
  shift; exe="$root/tests/TryRegPes/bin/Debug/net48/TryRegPes.exe"; proj="$root/tests/TryRegPes/TryRegPes.vbproj"
fi
if [ ! -f "$exe" ] || [ -n "$(find "$root/RegPes/src" "$root/stubs" "$root/tests/TryRegPes" -path '*/bin' -prune -o -path '*/obj' -prune -o \
     \( -name '*.vb' -o -name '*.resx' -o -name '*.vbproj' \) -newer "$exe" -print | head -1)" ]; then
  env -u BUILD_OUT dotnet build "$proj" -nologo -v q || exit 1
fi
cd "$(dirname "$exe")"
if [ -z "$DISPLAY" ]; then exec xvfb-run -a mono "$exe" "$@"; fi
exec mono "$exe" "$@"
