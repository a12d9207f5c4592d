#!/usr/bin/env bash
# Settings of this machine that the program reads and Mono lacks, written only where missing:
# the Windows registry keys that the start and Setup read (Mono keeps the registry as folders
# with a values.xml each, key names in lower case), and the servers' host names, which resolve
# to this machine where the servers' stand-in answers (stubs/Servers).
reg=/etc/mono/registry/LocalMachine
[ -w /etc/mono/registry ] || reg="$HOME/.mono/registry/LocalMachine"
chiave() {
  [ -e "$reg/$1/values.xml" ] && return
  mkdir -p "$reg/$1"
  printf '<values>\n%b</values>\n' "$2" > "$reg/$1/values.xml"
}
chiave "system/currentcontrolset/services/w32time/parameters" '<value name="Type"\ntype="string">NTP</value>\n'
chiave "software/microsoft/net framework setup/ndp/v4/full" '<value name="Install"\ntype="int">1</value>\n<value name="Version"\ntype="string">4.8.04084</value>\n'
chiave "software/microsoft/windows/currentversion/run" ''
for h in www.google.com www.mivobex.example www.stagecloud.example www.server.example www.subscriptions.example www.updates.example www.lighting-help.example; do
  grep -qwF "$h" /etc/hosts || echo "127.0.0.1 $h" >> /etc/hosts
done
