#!/bin/bash
# Installs what is missing, builds, starts the servers the start command uses, loads a fresh test
# database (gartavan_test, or $GARTAVAN_TEST_DB) into them, and runs the NUnit tests under Mono.
source "$(dirname "$0")/env.sh"
export GARTAVAN_TEST_DB=${GARTAVAN_TEST_DB:-gartavan_test}
install_missing
build GartaVan.sln
start_db 3306 'YOUR_DB_PASSWORD'
load_schema 3306 'YOUR_DB_PASSWORD' gartavan
load_schema 3306 'YOUR_DB_PASSWORD' "$GARTAVAN_TEST_DB" fresh
source "$ROOT/stubs/storedb.sh"
load_schema 3307 '<password>' "$GARTAVAN_TEST_DB" fresh
start_smtp
start_display
export XDG_DATA_HOME="$RUN/home-$GARTAVAN_TEST_DB"
RUNNER=$(ls -d ~/.nuget/packages/nunit.consolerunner/3.16.3/tools/nunit3-console.exe)
cd "$RUN"
set +e
mono "$RUNNER" "$ROOT/tests/bin/Debug/net48/GartaVanTests.dll" --labels=After --result="$RUN/$GARTAVAN_TEST_DB.xml" "$@" | tee "$RUN/$GARTAVAN_TEST_DB.log" | grep -vE "^\s*$" | tail -n 60
set -e
python3 - "$RUN/$GARTAVAN_TEST_DB.xml" <<'PY'
import sys, xml.etree.ElementTree as ET
r = ET.parse(sys.argv[1]).getroot()
print(f"{r.get('passed')} passed, {r.get('failed')} failed")
sys.exit(1 if int(r.get('failed')) or not int(r.get('passed')) else 0)
PY
