#!/bin/bash
# Starts the SQL Server stand-in (127.0.0.1,14330) and the FTP server (127.0.0.1:2121, root /tmp/hx_ftp) on this
# machine, then the program under Mono (under Xvfb when there is no display). Data stays in $HX_DATA.
cd "$(dirname "$0")"
dotnet build -nologo -v q src/HXVALMELORERPSYS.vbproj && dotnet build -nologo -v q stubs/SqlServer/SqlServer.vbproj || exit 1
DATA=${HX_DATA:-$HOME/.hx_valmelor_data}
mkdir -p "$DATA" /tmp/hx_ftp/UPLOAD /tmp/hx_ftp/SYSTEM
mono stubs/SqlServer/bin/Debug/net48/SqlServer.exe 14330 "$DATA" src/Database & SQL=$!
/usr/bin/python3 -m pyftpdlib -i 127.0.0.1 -p 2121 -d /tmp/hx_ftp -u hxftp -P hxftp -w >/dev/null 2>&1 & FTP=$!
trap 'kill $SQL $FTP' EXIT
export MONO_IOMAP=all
if [ -n "$DISPLAY" ]; then mono src/bin/Debug/HX_VALMELOR_ERP_SYS.exe; else xvfb-run -a mono src/bin/Debug/HX_VALMELOR_ERP_SYS.exe; fi
