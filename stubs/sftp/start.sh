#!/bin/bash
# Stand-in for the update and library server (not the real one): Debian's openssh-server on
# 127.0.0.1 with its own sshd_config, host key and a local test user, serving a folder of test
# files over SFTP. It then points the program's settings (registry section "Strato") at it.
# Usage: bash stubs/sftp/start.sh [stop]    Env: PELLATRA_SFTP_DIR, PELLATRA_SFTP_PORT, PELLATRA_UPDATE_VERSION
set -e
DIR=${PELLATRA_SFTP_DIR:-/tmp/pellatra-sftp}
PORT=${PELLATRA_SFTP_PORT:-2222}
BENUTZER=pellatra-sftp
PASSWORT=pellatra-test
VERSION=${PELLATRA_UPDATE_VERSION:-99.0.0.0}

if [ -f "$DIR/sshd.pid" ] && kill -0 "$(cat "$DIR/sshd.pid")" 2>/dev/null; then
  kill "$(cat "$DIR/sshd.pid")"; sleep 0.5
fi
[ "$1" = stop ] && exit 0

command -v /usr/sbin/sshd >/dev/null || { apt-get install -y -qq openssh-server >/dev/null; }
mkdir -p "$DIR" /run/sshd
[ -f "$DIR/hostkey" ] || ssh-keygen -q -t ed25519 -N "" -f "$DIR/hostkey"

# Test user, home = the served folder.
HOME_S="$DIR/root"
mkdir -p "$HOME_S"
if ! id "$BENUTZER" >/dev/null 2>&1; then
  useradd -M -d "$HOME_S" -s /bin/sh "$BENUTZER"
else
  usermod -d "$HOME_S" "$BENUTZER"
fi
echo "$BENUTZER:$PASSWORT" | chpasswd

# Test files: the update file, a small online library (two folders, previews and block files).
D="$HOME_S/Download"
mkdir -p "$D/PM-Daten/Flansche" "$D/PM-Daten/Wellen" "$D/BuS-Daten/Normteile" "$D/TE-Daten" "$D/BB-Daten"
printf '%s\r\nNeue Version auf dem Server\r\n' "$VERSION" > "$D/Update.txt"
VORSCHAU=$(dirname "$0")/vorschau.png
for f in "$D/PM-Daten/Flansche/ObvazaPbl_Flansch" "$D/PM-Daten/Wellen/ObvazaPbl_Welle" "$D/BuS-Daten/Normteile/ASKPBL_Scheibe"; do
  cp "$VORSCHAU" "$f.wmf"
  printf 'AC1032 Blockdatei %s\n' "$(basename "$f")" > "$f.dwg"
done
chown -R "$BENUTZER" "$HOME_S"

cat > "$DIR/sshd_config" <<CFG
Port $PORT
ListenAddress 127.0.0.1
HostKey $DIR/hostkey
PidFile $DIR/sshd.pid
UsePAM no
PasswordAuthentication yes
KbdInteractiveAuthentication no
PubkeyAuthentication no
PermitRootLogin no
AllowUsers $BENUTZER
StrictModes no
Subsystem sftp internal-sftp
ForceCommand internal-sftp
CFG
/usr/sbin/sshd -f "$DIR/sshd_config" -E "$DIR/sshd.log"

# Settings of the program (HKCU\Software\OBVAZA_PowerMenu\20\Strato, Mono keeps them in ~/.mono/registry).
csharp -e "
var k = @\"HKEY_CURRENT_USER\\Software\\OBVAZA_PowerMenu\\20\\Strato\";
Microsoft.Win32.Registry.SetValue(k, \"Host\", \"127.0.0.1\");
Microsoft.Win32.Registry.SetValue(k, \"Port\", \"$PORT\");
Microsoft.Win32.Registry.SetValue(k, \"User\", \"$BENUTZER\");
Microsoft.Win32.Registry.SetValue(k, \"Passwort\", \"$PASSWORT\");
Microsoft.Win32.Registry.SetValue(k, \"Verzeichnis\", \"\");
" >/dev/null
for i in 1 2 3 4 5 6 7 8 9 10; do
  (exec 3<>/dev/tcp/127.0.0.1/$PORT) 2>/dev/null && break; sleep 0.3
done
echo "SFTP server on 127.0.0.1:$PORT, user $BENUTZER, folder $HOME_S, update version $VERSION"
