#!/usr/bin/env bash
# Starts the local stand-ins the programs need on 127.0.0.1 (sourced by the start scripts and the tests).
# SQL Server stand-in: port $SQL_PORT (default 14330, as ServerName.txt names it); data in $BELMEVEL_DATA.
# With BelmevelBuildRoot set, the builds are looked for there (see Directory.Build.props).
root=$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)
export BELMEVEL_DATA=${BELMEVEL_DATA:-$root/data}
export SQL_PORT=${SQL_PORT:-14330}
export MONO_IOMAP=all LANG=en_US.UTF-8
mkdir -p "$BELMEVEL_DATA"
out() { # out PROJECT FRAMEWORK: the build output folder of a project
  if [ -n "${BelmevelBuildRoot:-}" ]; then echo "$BelmevelBuildRoot/bin/$1/Debug/$2"; else echo "$root/$3/bin/Debug/$2"; fi
}
# The web services the programs call keep their host names (each TLS stand-in serves the certificate shipped
# beside it, so that one trusted certificate serves every run): /etc/hosts (a setting of this machine) points
# each at its own loopback address, where its stand-in listens.
map_host() { grep -q " $1\$" /etc/hosts || echo "$2 $1" >>/etc/hosts; }
wait_for() { for _ in $(seq 1 150); do grep -q "listening" "$1" 2>/dev/null && return; sleep 0.1; done; echo "stand-in did not start: $1" >&2; }
start_standins() {
  # mono trusts the stand-ins' certificates (cert-sync makes the store exactly the bundle it is given)
  cat "$root"/stubs/*/*.crt >"$BELMEVEL_DATA/standins.crt"
  cert-sync --quiet --user "$BELMEVEL_DATA/standins.crt" >/dev/null 2>&1 || true
  STANDIN_PIDS=""
  trap 'kill $STANDIN_PIDS 2>/dev/null' EXIT
  dotnet "$(out SqlServer net10.0 stubs/SqlServer)/SqlServer.dll" "$SQL_PORT" "$BELMEVEL_DATA" "$root/002_Belmevel/src/Database/Belmevel.sql" >"$BELMEVEL_DATA/sqlserver.log" 2>&1 &
  STANDIN_PIDS="$STANDIN_PIDS $!"
  # e-invoice API (ProjectLorneTo): https://api.gstcaffe.com -> 127.0.0.2:443, its certificate trusted by mono
  map_host api.gstcaffe.com 127.0.0.2
  if ! ss -ltn 2>/dev/null | grep -q "127.0.0.2:443 "; then
    mkdir -p "$BELMEVEL_DATA/einvoice"; cp -n "$root"/stubs/EInvoiceApi/einvoice-api.* "$BELMEVEL_DATA/einvoice/"
    dotnet "$(out EInvoiceApi net10.0 stubs/EInvoiceApi)/EInvoiceApi.dll" 443 "$BELMEVEL_DATA/einvoice" 127.0.0.2 >"$BELMEVEL_DATA/einvoice.log" 2>&1 &
    STANDIN_PIDS="$STANDIN_PIDS $!"
    wait_for "$BELMEVEL_DATA/einvoice.log"
  fi
  # mail server (frmEmail, SendEmailMessage): smtp.gmail.com -> 127.0.0.3:25 (STARTTLS); mail kept in $BELMEVEL_DATA/smtp/mail
  map_host smtp.gmail.com 127.0.0.3
  if ! ss -ltn 2>/dev/null | grep -q "127.0.0.3:25 "; then
    mkdir -p "$BELMEVEL_DATA/smtp"; cp -n "$root"/stubs/SmtpServer/mail-server.* "$BELMEVEL_DATA/smtp/"
    OPENSSL_CONF="$root/stubs/SmtpServer/openssl.cnf" dotnet "$(out SmtpServer net10.0 stubs/SmtpServer)/SmtpServer.dll" 25 "$BELMEVEL_DATA/smtp" 127.0.0.3 >"$BELMEVEL_DATA/smtp.log" 2>&1 &
    STANDIN_PIDS="$STANDIN_PIDS $!"
    wait_for "$BELMEVEL_DATA/smtp.log"
  fi
  # the bank's UPI QR API (frmSale): https://apibankingone.icicibank.com -> 127.0.0.4:443
  map_host apibankingone.icicibank.com 127.0.0.4
  if ! ss -ltn 2>/dev/null | grep -q "127.0.0.4:443 "; then
    mkdir -p "$BELMEVEL_DATA/bankqr"; cp -n "$root"/stubs/BankQrApi/upi-qr-api.* "$BELMEVEL_DATA/bankqr/"
    dotnet "$(out BankQrApi net10.0 stubs/BankQrApi)/BankQrApi.dll" 443 "$BELMEVEL_DATA/bankqr" 127.0.0.4 >"$BELMEVEL_DATA/bankqr.log" 2>&1 &
    STANDIN_PIDS="$STANDIN_PIDS $!"
    wait_for "$BELMEVEL_DATA/bankqr.log"
  fi
  wait_for "$BELMEVEL_DATA/sqlserver.log"
}
