#!/bin/sh
# Builds the Windows stand-in (libwinapi.so) into the output folder given, puts the cmd.exe and
# netsh.exe stand-ins in its system32 folder, and writes Mono dllmap entries, sending every Windows
# DLL name the project declares there, into each assembly's .config beside it. Non-Windows only.
set -e
out=$(cd "$1" && pwd)
here=$(cd "$(dirname "$0")" && pwd)
if [ ! -f "$out/libwinapi.so" ] || [ "$here/winapi.c" -nt "$out/libwinapi.so" ]; then
  cc -shared -fPIC -O2 -Wall -o "$out/libwinapi.so" "$here/winapi.c" -ldl
fi
mkdir -p "$out/system32"
cp "$here/system32/cmd.exe" "$here/system32/netsh.exe" "$out/system32/"
chmod +x "$out/system32/cmd.exe" "$out/system32/netsh.exe"
maps=""
for dll in wsock32 kernel32 icmp iphlpapi shell32 urlmon wininet Wininet winmm user32 advapi32; do
  maps="$maps  <dllmap dll=\"$dll\" target=\"$out/libwinapi.so\"/>\n  <dllmap dll=\"$dll.dll\" target=\"$out/libwinapi.so\"/>\n"
done
for asm in "$out"/*.dll "$out"/*.exe; do
  [ -f "$asm" ] || continue
  case "$(basename "$asm")" in Pinger2012PInvoke.dll|WirelessWizard.exe|*Tests.exe|*Example.exe) ;; *) continue ;; esac
  cfg="$asm.config"
  if [ -f "$cfg" ] && grep -q "<configuration>" "$cfg"; then
    grep -v "<dllmap " "$cfg" | sed "s#</configuration>#$maps</configuration>#" > "$cfg.tmp" && mv "$cfg.tmp" "$cfg"
  else
    printf "<configuration>\n$maps</configuration>\n" > "$cfg"
  fi
done
