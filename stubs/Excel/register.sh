#!/bin/sh
# Registers the Excel stand-in as Excel's installer would: HKEY_CLASSES_ROOT\Excel.Application\CurVer
# in Mono's registry (kept under /etc/mono/registry when run as root), so My POS finds Excel.
key=/etc/mono/registry/ClassesRoot/excel.application/curver
mkdir -p "$key"
printf '<values>\n<value name=""\ntype="string">Excel.Application.12</value>\n</values>\n' > "$key/values.xml"
