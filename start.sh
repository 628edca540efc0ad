#!/usr/bin/env bash
# Builds the manager and the stand-ins, lays out a game folder in game/ and starts the manager
# there as its users run it, with the chat server stand-in running beside it.
set -euo pipefail
cd "$(dirname "$0")"
dotnet build src -o game
dotnet build stubs/FlatOut2 -o game
dotnet build stubs/ChatServer -o build/chat
# Mono reads the user settings from this file only. The chat address is this machine's.
config="${XDG_DATA_HOME:-$HOME/.local/share}/FlatOut2_Manager/FlatOut2_Manager.exe_Url_$(printf 'file://%s' "$PWD/game/FlatOut2_Manager.exe" | sha1sum | cut -c1-40)/user.config"
if [ ! -f "$config" ]; then
    mkdir -p "$(dirname "$config")"
    cat > "$config" <<'XML'
<?xml version="1.0" encoding="utf-8"?>
<configuration>
  <configSections>
    <sectionGroup name="userSettings" type="System.Configuration.UserSettingsGroup, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089">
      <section name="FlatOut2_client_Server.Settings1" type="System.Configuration.ClientSettingsSection, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089" requirePermission="false" />
    </sectionGroup>
  </configSections>
  <userSettings>
    <FlatOut2_client_Server.Settings1>
      <setting name="ChatIP" serializeAs="String">
        <value>127.0.0.1</value>
      </setting>
    </FlatOut2_client_Server.Settings1>
  </userSettings>
</configuration>
XML
fi
mono build/chat/ChatServer.exe > build/chat/chat.log 2>&1 &
trap 'kill $! 2> /dev/null' EXIT
cd game
export MONO_IOMAP=all
if [ -n "${DISPLAY:-}" ]; then
    mono FlatOut2_Manager.exe
else
    xvfb-run -a mono FlatOut2_Manager.exe
fi
