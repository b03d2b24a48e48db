#!/usr/bin/env bash
# Cryptouille sous Mono : "bash run.sh start" démarre le programme, "bash run.sh test" lance tous les tests.
set -u
cd "$(dirname "$0")"
RACINE=$PWD
SORTIE=$RACINE/src/bin/Debug/net48
SMTP=$RACINE/stubs/smtp
export MONO_IOMAP=all LD_LIBRARY_PATH=$SORTIE

installer() {
  command -v mono >/dev/null && command -v Xvfb >/dev/null && command -v gcc >/dev/null && return
  apt-get update && DEBIAN_FRONTEND=noninteractive apt-get install -y mono-complete xvfb gcc openssl
}

construire() {
  dotnet build src -nologo -v q && dotnet build "$SMTP" -o "$SMTP/bin" -nologo -v q &&
    gcc -shared -fPIC -o "$SORTIE/libadvpack.so" stubs/advpack/advpack.c
}

# Le serveur SMTP de remplacement : smtp.free.fr pointe sur cette machine, son certificat est reconnu par Mono.
smtp_demarrer() {
  grep -q "smtp.free.fr" /etc/hosts || echo "127.0.0.1 smtp.free.fr" >> /etc/hosts
  if [ ! -f "$SMTP/cert.pfx" ]; then
    openssl req -x509 -newkey rsa:2048 -nodes -keyout "$SMTP/key.pem" -out "$SMTP/cert.pem" -days 365 \
      -subj "/CN=smtp.free.fr" -addext "subjectAltName=DNS:smtp.free.fr" 2>/dev/null
    openssl pkcs12 -export -legacy -in "$SMTP/cert.pem" -inkey "$SMTP/key.pem" -out "$SMTP/cert.pfx" -passout pass:
  fi
  # cert-sync perd le certificat quand il en remplace un de même sujet : l'ancien est retiré d'abord.
  rm -f "$HOME/.config/.mono/new-certs/Trust/$(openssl x509 -in "$SMTP/cert.pem" -noout -subject_hash).0"
  cert-sync --user "$SMTP/cert.pem" >/dev/null
  mono "$SMTP/bin/SmtpStub.exe" "$SMTP/cert.pfx" "$SMTP/mails" &
  SMTP_PID=$!
  sleep 1
}

case "${1:-}" in
  start)
    installer
    [ -f "$SORTIE/Cryptouille.exe" ] || construire || exit 1
    [ "$(id -u)" = 0 ] && smtp_demarrer   # le port 25 et /etc/hosts demandent root
    mono "$SORTIE/Cryptouille.exe"
    [ -n "${SMTP_PID:-}" ] && kill "$SMTP_PID" ;;
  test)
    installer
    construire && dotnet build tests -nologo -v q || exit 1
    Xvfb :97 -noreset -screen 0 1280x800x24 >/dev/null 2>&1 &
    XVFB_PID=$!
    export DISPLAY=:97 SMTP_MESSAGES=$SMTP/mails
    smtp_demarrer
    NUNIT="timeout 600 mono $(dotnet nuget locals global-packages --list | cut -d' ' -f2)nunit.consolerunner/3.16.3/tools/nunit3-console.exe --noresult --inprocess"
    $NUNIT tests/bin/Debug/net48/Cryptouille.Tests.dll --where "cat != SansSmtp"
    r=$?
    kill "$SMTP_PID"
    wait "$SMTP_PID" 2>/dev/null
    $NUNIT tests/bin/Debug/net48/Cryptouille.Tests.dll --where "cat == SansSmtp" || r=1
    kill "$XVFB_PID"
    exit $r ;;
  *) echo "usage : bash run.sh start|test"; exit 2 ;;
esac
