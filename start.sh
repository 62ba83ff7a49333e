#!/usr/bin/env bash
# Starts one of the three programs under Mono: bash start.sh ValraZo | AsennaSQLServer | PalautaWanha
# Build first (bash test.sh, or dotnet build Korjaamo.slnx). Without a DISPLAY an Xvfb display is started.
set -eu
here=$(cd "$(dirname "$0")" && pwd)
bin=$here/bin
# MONO_PATH: a program started by another with a backslash path (ValraZo starts 001 and 002 so) gets
# a wrong base folder under Mono; it finds its assemblies here all the same.
export MONO_IOMAP=all LANG=fi_FI MONO_PATH="$bin"
port=${VALRAZO_SQL_PORT:-14330} smtp=${VALRAZO_SMTP_PORT:-2525} com=${VALRAZO_COM:-4}
registry="${MONO_REGISTRY_PATH:-/etc/mono/registry}/LocalMachine/software/microsoft/microsoft sql server"

if [ -z "${DISPLAY:-}" ]; then
  Xvfb :77 -screen 0 1280x1024x24 -noreset >/dev/null 2>&1 &
  export DISPLAY=:77
  for _ in $(seq 50); do [ -S /tmp/.X11-unix/X77 ] && break; sleep 0.2; done
fi

# 001 runs the SQL Server setup from the Documents folder ($HOME under Mono) when the instance is not
# registered; the stand-in setup is put there.
place_setup() {
  [ -d "$registry" ] || cp "$bin/stubs/SQLEXPR_x86_ENU.exe" "$HOME/SQLEXPR_x86_ENU.exe"
}

case "${1:-}" in
  AsennaSQLServer)
    place_setup
    exec mono "$bin/AsennaSQLServer.exe" ;;
  PalautaWanha)
    exec mono "$bin/PalautaWanha.exe" ;;
  ValraZo)
    place_setup
    # The SQL Server stand-in, unless something already listens on the port.
    if ! (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null; then
      dotnet "$bin/stubs/SqlServer/SqlServer.dll" --port "$port" >/dev/null 2>&1 &
      for _ in $(seq 50); do (exec 3<>"/dev/tcp/127.0.0.1/$port") 2>/dev/null && break; sleep 0.2; done
    fi
    # The program's data folder (%AppData%\<company>\ValraZo), where it keeps its copy of the settings.
    data="${XDG_CONFIG_HOME:-$HOME/.config}/IT-Apu Norrivex/ValraZo"
    mkdir -p "$data"
    # The program's server-mode settings point at the stand-in, unless the user has settings already.
    # Mono keeps them in ~/.local/share/<company>/<exe>_Url_<sha1 of the exe's file URL>/user.config.
    hash=$(printf '%s' "file://$bin/ValraZo.exe" | sha1sum | cut -d' ' -f1)
    config="$HOME/.local/share/IT-Apu Norrivex/ValraZo.exe_Url_$hash/user.config"
    if [ ! -f "$config" ]; then
      mkdir -p "$(dirname "$config")"
      cat > "$config" <<XML
<?xml version="1.0" encoding="utf-8"?>
<configuration>
  <configSections>
    <sectionGroup name="userSettings" type="System.Configuration.UserSettingsGroup, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089">
      <section name="ValraZo.My.MySettings" type="System.Configuration.ClientSettingsSection, System, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089" requirePermission="false" />
    </sectionGroup>
  </configSections>
  <userSettings><ValraZo.My.MySettings>
    <setting name="radValinta" serializeAs="String"><value>Palvelin</value></setting>
    <setting name="Palvelin" serializeAs="String"><value>127.0.0.1,$port</value></setting>
    <setting name="Tietokanta" serializeAs="String"><value>VALRAZO</value></setting>
    <setting name="Käyttäjätunnus" serializeAs="String"><value>sa</value></setting>
    <setting name="Salasana" serializeAs="String"><value>valrazo</value></setting>
  </ValraZo.My.MySettings></userSettings>
</configuration>
XML
      # The settings form first copies the data folder's user.config over this file: the same file goes there.
      [ -f "$data/user.config" ] || cp "$config" "$data/user.config"
    fi
    # Mail: an SMTP server on 127.0.0.1 port $smtp (Debian's aiosmtpd) that keeps each message as a
    # file in ~/.local/share/ValraZoMail/new, unless something listens there already.
    mkdir -p "$HOME/.local/share"
    if ! (exec 3<>"/dev/tcp/127.0.0.1/$smtp") 2>/dev/null; then
      /usr/bin/python3 -m aiosmtpd -n -l "127.0.0.1:$smtp" -c aiosmtpd.handlers.Mailbox "$HOME/.local/share/ValraZoMail" >/dev/null 2>&1 &
    fi
    # The SMS modem stand-in on a pseudo-terminal, linked as COM$com in bin where ValraZo runs (Mono
    # opens the port name as a path), unless it runs already; it writes what it is sent to
    # ~/.local/share/ValraZoSms.log. Its serial lines are loaded into ValraZo.
    pgrep -f "stubs/Modem/modem.py $bin/COM$com " >/dev/null ||
      python3 "$here/stubs/Modem/modem.py" "$bin/COM$com" "$HOME/.local/share/ValraZoSms.log" >/dev/null 2>&1 &
    export LD_PRELOAD="$bin/stubs/Modem/libptyserial.so${LD_PRELOAD:+:$LD_PRELOAD}"
    # Printing: unless CUPS runs, it is started with Debian's PDF printer (cups-pdf, writing to ~/PDF)
    # as the default printer, as test.sh does.
    if ! LC_ALL=C lpstat -r 2>/dev/null | grep -q "is running" && cupsd 2>/dev/null; then
      for _ in $(seq 50); do LC_ALL=C lpstat -r 2>/dev/null | grep -q "is running" && break; sleep 0.2; done
      lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -E -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd 2>/dev/null
      lpadmin -d PDF
    fi
    cd "$bin"
    # Run by bin/ValraZo (stubs/Launcher), which hosts Mono's runtime, the process is "ValraZo" as on
    # Windows, so that PalautaWanha finds and ends it; under mono it would be named mono-sgen.
    exec "$bin/ValraZo" "$bin/ValraZo.exe" ;;
  *)
    echo "usage: bash start.sh ValraZo | AsennaSQLServer | PalautaWanha" >&2
    exit 2 ;;
esac
