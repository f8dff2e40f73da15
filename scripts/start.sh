#!/bin/bash
# Starts GartaVan: installs what is missing, builds, starts MariaDB (127.0.0.1:3306, schema loaded
# when new), the stand-ins, and Xvfb when no DISPLAY is set.
source "$(dirname "$0")/env.sh"
install_missing
build GartaVan/src/GartaVan.vbproj
start_db 3306 'YOUR_DB_PASSWORD'
load_schema 3306 'YOUR_DB_PASSWORD' gartavan
source "$ROOT/stubs/storedb.sh"
load_schema 3307 '<password>' gartavan
start_smtp
start_display
cd "$ROOT/GartaVan/src/bin/Debug/net48"
exec mono GartaVan.exe
