#!/bin/bash
# Run once as root on a new machine; safe to run again.
set -e
cd "$(dirname "$0")"
apt-get update
# poppler-utils gives the print test pdftotext.
DEBIAN_FRONTEND=noninteractive apt-get install -y mono-devel xvfb postgresql cups cups-pdf poppler-utils

# 002_Adcontrol: PostgreSQL stands in for the original's database server.
service postgresql start
su postgres -c "psql -q" <<'SQL'
DROP DATABASE IF EXISTS "studentDB";
DROP ROLE IF EXISTS student;
CREATE ROLE student LOGIN PASSWORD 'student';
CREATE DATABASE "studentDB" OWNER student;
SQL
PGPASSWORD=student psql -h localhost -U student -d studentDB -q -f 002_Adcontrol/src/studentDB.sql

# 003_NotepadApplication2: the printer stand-in.
bash stubs/printer.sh
