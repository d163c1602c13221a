#!/bin/sh
# Makes a stand-in database file (SQLite, see stubs/OleDb) from a schema: crear_bd.sh SCHEMA FILE
set -e
rm -f "$2"
sqlite3 "$2" < "$1"
