#!/usr/bin/env bash
# Starts the services and the program under Mono.
root=$(cd "$(dirname "$0")/.." && pwd)
source "$root/tools/services.sh" TaxSoftware || exit 1
exe="$root/LanraNixTaxSoftwareView/bin/Debug/LanraNixTaxSoftware.exe"
[ -f "$exe" ] || dotnet build "$root/LanraNixTaxSoftware.sln" -nologo -v q -clp:ErrorsOnly || exit 1
cd "$(dirname "$exe")" && exec mono "$exe" "$@"
