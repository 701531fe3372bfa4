#!/usr/bin/env bash
# Stand-in for Jw_cad, the CAD system that runs haridan as an external transformation. It is not
# Jw_cad: it does Jw_cad's part and no more. It lays jwc_temp.txt (this folder's sample) into a work
# folder, keeping haridan.dat and haridan2.dat from earlier runs there (the shipped defaults the
# first time); puts Jw_cad's dimension and colour settings where Mono keeps the registry key
# HKEY_CURRENT_USER\Software\Jw_cad\Jw_win; starts the built haridan.exe in that folder under Mono;
# and when it ends, prints the temp.txt it wrote.
# Usage: stubs/jw_cad/start.sh [work folder]   (default: ./jw_work)
set -e
here=$(cd "$(dirname "$0")" && pwd)
exe="$here/../../src/bin/Debug/net48/haridan.exe"
work=$(mkdir -p "${1:-jw_work}" && cd "${1:-jw_work}" && pwd)
[ -f "$exe" ] || { echo "haridan.exe not built: run 'dotnet build src/haridan.vbproj' first" >&2; exit 1; }

cp "$here/jwc_temp.txt" "$work/jwc_temp.txt"
for f in haridan.dat haridan2.dat; do [ -f "$work/$f" ] || cp "$(dirname "$exe")/$f" "$work/$f"; done
rm -f "$work/temp.txt"

# Jw_cad's settings: text type 3 for dimensions, thousands commas, colours as COLORREF (0x00BBGGRR).
key="${MONO_REGISTRY_PATH:-$HOME/.mono/registry}/CurrentUser/software/jw_cad/jw_win"
mkdir -p "$key"
cat > "$key/values.xml" <<'XML'
<values>
<value name="SENColor" type="int">1</value>
<value name="HIKIDASHIColor" type="int">1</value>
<value name="TENColor" type="int">1</value>
<value name="MOJINO" type="int">3</value>
<value name="ShowComma" type="int">1</value>
<value name="TSUKIDASHI" type="string">2</value>
<value name="HANARE" type="string">1</value>
<value name="Font" type="string">ＭＳ ゴシック</value>
<value name="Color00" type="int">16777215</value>
<value name="Color01" type="int">0</value>
<value name="Color02" type="int">255</value>
<value name="Color03" type="int">65280</value>
<value name="Color04" type="int">16711680</value>
<value name="Color05" type="int">16711935</value>
<value name="Color06" type="int">16776960</value>
<value name="Color07" type="int">65535</value>
<value name="Color08" type="int">8421504</value>
<value name="Color09" type="int">8388736</value>
</values>
XML

cd "$work"
if [ -n "$DISPLAY" ]; then
  MONO_IOMAP=all mono "$exe" || true
else
  MONO_IOMAP=all xvfb-run -a mono "$exe" || true
fi
if [ -f temp.txt ]; then
  echo "--- temp.txt read back by Jw_cad ($work/temp.txt) ---"
  cat temp.txt
else
  echo "--- no temp.txt: nothing drawn ---"
fi
