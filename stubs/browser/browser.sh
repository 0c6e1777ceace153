#!/usr/bin/env bash
# Installs the default-browser stand-in (browser.exe) and registers it as the browser of web addresses under
# HKEY_CLASSES_ROOT\HTTP\shell\open\command, where the program looks it up. Mono keeps HKEY_CLASSES_ROOT as
# files in its machine-wide registry folder (MONO_REGISTRY_PATH, else /etc/mono/registry): run as root.
set -euo pipefail
here=$(cd "$(dirname "$0")" && pwd)
# The program lower-cases the command it reads, so the stand-in lies on a lower-case path.
exe=/usr/local/lib/zenmefen/browser.exe
install -D -m 755 "$here/browser.exe" "$exe"
key=${MONO_REGISTRY_PATH:-/etc/mono/registry}/ClassesRoot/http/shell/open/command
mkdir -p "$key"
printf '<values>\n<value name=""\ntype="string">&quot;%s&quot; &quot;%%1&quot;</value>\n</values>\n' "$exe" > "$key/values.xml"
