#!/usr/bin/env bash
# Makes the practice folder for a run of the e-card module (001_ECardModul), as the practice
# program's installation would have it: a data root holding W:/Dental2000/ (the module changes
# into W:\Dental2000, which Mono reads as that relative folder) with the shared ini
# Dental2000.ini and Lokal/, the main database, and temp/ with the workstation's temp database,
# both made from 001_ECardModul/schema/*.sql for the Jet stand-in (stubs/jet).
# Settings rows (ArztVPNR, arztvorname, arztnachname, GinaBoxAdresse = 127.0.0.1:$GINA_PORT, and the
# same address for the REZ2 endpoint in the built module's ECardModul.exe.config),
# the readers of this host, the insurers and one patient. Safe to run again.
# usage: stubs/host/practice.sh <data root>
#   env: COMPUTERNAME (default PRAXIS1), GINA_PORT (8443), ARZT_VPNR (123456), READER_ID (LESER1)
# Prints the environment to start with; start the module in the data root:
#   eval "$(stubs/host/practice.sh /tmp/praxis)"; xvfb-run -a mono .../ECardModul.exe
set -euo pipefail
[ $# -eq 1 ] || { echo "usage: $0 <data root>" >&2; exit 2; }
schema=$(cd "$(dirname "$0")/../../001_ECardModul/schema" && pwd)
mkdir -p "$1"
root=$(cd "$1" && pwd)
host=$(printf '%s' "${COMPUTERNAME:-PRAXIS1}" | tr '[:lower:]' '[:upper:]')
port=${GINA_PORT:-8443}
vpnr=${ARZT_VPNR:-123456}
reader=${READER_ID:-LESER1}
praxis="$root/W:/Dental2000"
mkdir -p "$praxis/Lokal" "$root/temp"

# The shared ini: a Behandler it already names is kept (empty in a new one); the databases are
# Dental2000<Behandler>.mdb and d2temp<Behandler>.mdb. [ECRD] DatabasePath is added if missing.
ini="$praxis/Dental2000.ini"
[ -f "$ini" ] || printf '[Modules]\r\nBehandler=\r\n' > "$ini"
b=$(sed -n 's/^[Bb]ehandler=\([^\r]*\).*/\1/p' "$ini" | head -1)
main="$praxis/Dental2000$b.mdb"
if ! grep -qi '^DatabasePath=' "$ini"; then
  if grep -qi '^\[ECRD\]' "$ini"; then
    sed -i "0,/^\[[Ee][Cc][Rr][Dd]\].*/s||&\nDatabasePath=${main//|/\\|}\r|" "$ini"
  else
    printf '[ECRD]\r\nDatabasePath=%s\r\n' "$main" >> "$ini"
  fi
fi

q() { printf "'%s'" "${1//\'/\'\'}"; }
sqlite3 "$main" <<SQL
.read $schema/main.sql
INSERT OR REPLACE INTO einstellungen (einstellung, wert) VALUES
  ('ArztVPNR', $(q "$vpnr")), ('arztvorname', 'Eva'), ('arztnachname', 'Zahn'),
  ('GinaBoxAdresse', $(q "127.0.0.1:$port"));
SQL
sqlite3 "$root/temp/d2temp$b.mdb" <<SQL
.read $schema/temp.sql
DELETE FROM leser WHERE hostid=$(q "$host");
INSERT INTO leser (readerid, hostid, wartezimmerflag, karteiflag, behandlungflag, röntgenflag, ocardflag, ecardflag)
  VALUES ($(q "$reader"), $(q "$host"), -1, -1, -1, 0, -1, -1);
INSERT OR REPLACE INTO kassen (kassenr, kuerzel, abrechnungscode, AbrechnungsBundesland, beschreibung) VALUES
  (1, 'OEGK-W', '11', 1, 'ÖGK Wien'), (2, 'OEGK-N', '12', 2, 'ÖGK Niederösterreich'),
  (3, 'OEGK-B', '13', 3, 'ÖGK Burgenland'), (4, 'OEGK-O', '14', 4, 'ÖGK Oberösterreich'),
  (5, 'OEGK-ST', '15', 5, 'ÖGK Steiermark'), (6, 'OEGK-K', '16', 6, 'ÖGK Kärnten'),
  (7, 'OEGK-S', '17', 7, 'ÖGK Salzburg'), (8, 'OEGK-T', '18', 8, 'ÖGK Tirol'),
  (9, 'OEGK-V', '19', 9, 'ÖGK Vorarlberg'), (10, 'BVAEB', '07', 0, 'BVAEB'),
  (40, 'SVA', '40', 0, 'SVS Gewerbe'), (41, 'SVA2', '40', 0, 'SVS Gewerbe (G)'),
  (50, 'SVB', '50', 0, 'SVS Landwirtschaft');
INSERT OR IGNORE INTO patienten (patnr, patientnachname, patientvorname, patientsex, patientgeburtsdatum, patientsvnr, kassenr, versicherternr, versicherterverwand)
  VALUES (1, 'Muster', 'Anna', 2, 19800101, '1237010180', 1, 1, 0);
SQL

# The installation points the built module's prescription service (REZ2 endpoint in
# ECardModul.exe.config) at the appliance, as GinaBoxAdresse above.
config="$schema/../src/bin/Debug/net48/ECardModul.exe.config"
[ ! -f "$config" ] || sed -i "s#https://[^/\"]*/rez/wcf#https://127.0.0.1:$port/rez/wcf#" "$config"

echo "export MONO_IOMAP=all"
echo "export temp=$root/temp"
echo "export COMPUTERNAME=$host"
echo "cd $root"
