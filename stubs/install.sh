#!/usr/bin/env bash
# STAND-IN for the Windows installer of Craps Analysis, which is not part of this code.
# Usage: bash stubs/install.sh FOLDER   (after the build; needs a DISPLAY for CrapsDeploy)
# It leaves in FOLDER what the installer leaves on Windows: Mono's registry (FOLDER/registry,
# for MONO_REGISTRY_PATH) with CRAPS_ROOT (the built Craps Analysis folder), "Common Documents"
# (FOLDER/Common Documents) and, only where none is stored yet, a trial that starts today.
# It never writes the activated state. It sets FOLDER in caSetup.xml, then runs CrapsDeploy,
# the installer's last step.
set -e
top=$(cd "$(dirname "$0")/.." && pwd)
dir=$(mkdir -p "$1" && cd "$1" && pwd)
root="$top/002_CrapsAnalysis/src/bin/Debug/net48"
docs="$dir/Common Documents"
reg="$dir/registry/LocalMachine/software"
export MONO_REGISTRY_PATH="$dir/registry" MONO_IOMAP=all FONTCONFIG_FILE="$top/stubs/fonts.conf"

values() { # key folder, then name and value pairs
    local key="$reg/$1"; shift; mkdir -p "$key"
    { echo "<values>"
      while [ $# -gt 0 ]; do printf '<value name="%s"\ntype="string">%s</value>\n' "$1" "$2"; shift 2; done
      echo "</values>"; } > "$key/values.xml"
}

mkdir -p "$docs"
values "galterix solutions, inc./craps analysis" CRAPS_ROOT "$root"
values "microsoft/windows/currentversion/explorer/shell folders" "Common Documents" "$docs"
[ -f "$reg/microsoft/msdv/ca/values.xml" ] || values "microsoft/msdv/ca" Option 1 1A2B "$(date +%-m-%-d-%Y)"
sed -i "s|<FOLDER>[^<]*</FOLDER>|<FOLDER>$docs/Craps Analysis</FOLDER>|" "$root/caSetup.xml"
mono "$top/001_CrapsDeploy/src/bin/Debug/net48/CrapsDeploy.exe"
