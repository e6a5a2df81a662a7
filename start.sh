#!/bin/bash
# Starts one program under Mono: ./start.sh controlactivation | quavorix
# Builds it if needed, starts the stand-ins it needs from stubs/ in the background
# (stopped when the program exits), and uses $DISPLAY or an Xvfb of its own.
cd "$(dirname "$0")"
ROOT=$PWD
export MONO_IOMAP=all
export DOTNET_CLI_TELEMETRY_OPTOUT=1 DOTNET_NOLOGO=1

case "${1:-}" in
  controlactivation) PROJ=ControlActivation/src/ControlActivation.vbproj ;;
  quavorix) PROJ=QuavoRix/src/QuavoRix.vbproj ;;
  *) echo "usage: $0 controlactivation|quavorix" >&2; exit 2 ;;
esac
NAME=$1; shift
DIR=$(dirname "$PROJ")
EXE=$DIR/bin/Debug/net48/$(basename "$PROJ" .vbproj).exe

for mk in stubs/*/Makefile; do
  [ -f "$mk" ] && { make -s -C "$(dirname "$mk")" || exit 1; }
done
dotnet build "$PROJ" -nologo -v q >/dev/null || { echo "$NAME does not build" >&2; exit 1; }

PIDS=()
cleanup() { for p in "${PIDS[@]}"; do kill "$p" 2>/dev/null; done; }
trap cleanup EXIT

if [ -z "${DISPLAY:-}" ]; then
  export DISPLAY=:96
  Xvfb $DISPLAY -screen 0 1280x1024x24 -nolisten tcp >/dev/null 2>&1 &
  PIDS+=($!)
  sleep 1
fi

# Stand-ins each program needs (filled in as they come).
case "$NAME" in
  controlactivation)
    # Licence server stand-in on 127.0.0.1:18081, the host name the filechck stand-in gives.
    dotnet build stubs/LicenceServer/LicenceServer.vbproj -nologo -v q >/dev/null || { echo "licence server stand-in does not build" >&2; exit 1; }
    mono stubs/LicenceServer/bin/Debug/net48/LicenceServer.exe 18081 >/dev/null 2>&1 &
    PIDS+=($!)
    for _ in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/18081) 2>/dev/null && break; sleep 0.2; done
    # Runs in its own folder, as installed: the help file CA_Help_Filename names is opened from there.
    EXE=$ROOT/$EXE; cd "$(dirname "$EXE")"
    ;;
  quavorix)
    # Webcast stand-in on 127.0.0.1:18080, the service host QuavoRix reads its XML from, and on
    # 127.0.0.1:18082 the web proxy that answers for the location service.
    dotnet build stubs/Webcast/Webcast.vbproj -nologo -v q >/dev/null || { echo "webcast stand-in does not build" >&2; exit 1; }
    mono stubs/Webcast/bin/Debug/net48/Webcast.exe 18080 --proxy 18082 >/dev/null 2>&1 &
    PIDS+=($!)
    for _ in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/18080) 2>/dev/null && break; sleep 0.2; done
    # The user settings ServiceHost and WebcastIP name a fixed service host; the user.config Mono
    # reads for this exe points them at the webcast stand-in (no run calls the fixed address) and
    # keeps the values a run saved (e.g. LastChannel).
    python3 - "$ROOT/$EXE" 127.0.0.1:18080 <<'PY' || exit 1
import sys, os, hashlib, xml.etree.ElementTree as ET
exe, host = sys.argv[1], sys.argv[2]
folder = os.path.join(os.environ.get('XDG_DATA_HOME') or os.path.expanduser('~/.local/share'), 'QuavoRix',
                      'QuavoRix.exe_Url_' + hashlib.sha1(('file://' + exe).encode()).hexdigest())
path = os.path.join(folder, 'user.config')
values = {}
if os.path.exists(path):
    for s in ET.parse(path).iter('setting'):
        values[s.get('name')] = s.findtext('value') or ''
values['ServiceHost'] = values['WebcastIP'] = host
os.makedirs(folder, exist_ok=True)
root = ET.Element('configuration')
# Mono reads the userSettings section only where configSections declares it.
sections = ET.SubElement(ET.SubElement(root, 'configSections'), 'sectionGroup', name='userSettings',
                         type='System.Configuration.UserSettingsGroup, System')
ET.SubElement(sections, 'section', name='QuavoRix.My.MySettings', type='System.Configuration.ClientSettingsSection, System',
              allowExeDefinition='MachineToLocalUser', requirePermission='false')
group = ET.SubElement(ET.SubElement(root, 'userSettings'), 'QuavoRix.My.MySettings')
for name, v in sorted(values.items()):
    ET.SubElement(ET.SubElement(group, 'setting', name=name, serializeAs='String'), 'value').text = v
ET.ElementTree(root).write(path, encoding='utf-8', xml_declaration=True)
PY
    # UsrGeoLocation asks a fixed outside host where this machine is: every non-loopback request
    # goes to the stand-in's proxy, which answers that one from its location data and refuses the rest.
    export http_proxy=http://127.0.0.1:18082 no_proxy=127.0.0.1,localhost
    ;;
esac

mono "$EXE" "$@"
