#!/bin/bash
# Starts what the program needs on this machine: PostgreSQL, the SQL Server stand-in (stubs/SqlServer) on 127.0.0.1:49512,
# the PDF printer (CUPS + cups-pdf) and, when there is no display, Xvfb. Sourced by scripts/start.sh and tests/run.sh.
set -e
ROOT=$(cd "$(dirname "${BASH_SOURCE[0]}")/.." && pwd)
LOG=${LIGHTERP_LOG:-/tmp/lighterp}
mkdir -p "$LOG"

# PostgreSQL: the stand-in's storage.
PGVER=$(ls /etc/postgresql | sort -n | tail -1)
pg_ctlcluster "$PGVER" main start 2>/dev/null || true
for i in $(seq 1 30); do pg_isready -q -h 127.0.0.1 && break; sleep 1; done
su postgres -c "psql -q -c \"ALTER USER postgres PASSWORD 'postgres'\"" >/dev/null

# The SQL Server stand-in.
if ! (exec 3<>/dev/tcp/127.0.0.1/49512) 2>/dev/null; then
  dotnet build -v q -nologo "$ROOT/stubs/SqlServer/SqlServer.vbproj" -o "$ROOT/stubs/SqlServer/bin/out" >"$LOG/sqlserver-build.log" 2>&1 \
    || { cat "$LOG/sqlserver-build.log"; exit 1; }
  nohup dotnet "$ROOT/stubs/SqlServer/bin/out/SqlServerStandIn.dll" --address 127.0.0.1 --port 49512 \
    --pg "Host=127.0.0.1;Port=5432;Username=postgres;Password=postgres;Pooling=false" --schema "$ROOT/src/Database" \
    >"$LOG/sqlserver.log" 2>&1 &
  for i in $(seq 1 60); do (exec 3<>/dev/tcp/127.0.0.1/49512) 2>/dev/null && break; sleep 1; done
fi

# The printer: CUPS with a PDF printer as the default (PDF files land in ~/PDF or /var/spool/cups-pdf).
if command -v cupsd >/dev/null; then
  (service cups start || cupsd) >/dev/null 2>&1 || true
  for i in $(seq 1 10); do lpstat -r >/dev/null 2>&1 && break; sleep 1; done
  lpstat -p PDF >/dev/null 2>&1 || lpadmin -p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E >/dev/null 2>&1 || true
  lpoptions -d PDF >/dev/null 2>&1 || true
fi

# Fonts: 굴림 and 굴림체, which the program names, are links to DejaVu Sans named so by scripts/fonts.conf.
if ! cmp -s "$ROOT/scripts/fonts.conf" /etc/fonts/conf.d/99-lighterp.conf; then
  mkdir -p /usr/local/share/fonts/lighterp
  ln -sf /usr/share/fonts/truetype/dejavu/DejaVuSans.ttf /usr/local/share/fonts/lighterp/gulim.ttf
  ln -sf /usr/share/fonts/truetype/dejavu/DejaVuSans-Bold.ttf /usr/local/share/fonts/lighterp/gulim-bold.ttf
  cp "$ROOT/scripts/fonts.conf" /etc/fonts/conf.d/99-lighterp.conf && fc-cache -f >/dev/null 2>&1 || true
fi

# A display.
if [ -z "$DISPLAY" ]; then
  export DISPLAY=:77
  pgrep -f "Xvfb :77" >/dev/null || (nohup Xvfb :77 -noreset -screen 0 1600x1000x24 >"$LOG/xvfb.log" 2>&1 &)
  sleep 1
fi
export MONO_IOMAP=all
set +e
