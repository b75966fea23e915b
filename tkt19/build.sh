#!/bin/sh
# Builds the data folder's SQLite files (chung/chung.mdb, the template data/B10mau.mdb and the
# sample period files data/*.t01) from the scripts in sql/, with sqlite3.
set -e
cd "$(dirname "$0")"
mkdir -p chung data
rm -f chung/chung.mdb data/*
sqlite3 chung/chung.mdb < sql/chung.sql
sqlite3 data/B10mau.mdb < sql/mau.sql
for f in sql/B*.sql; do
    p=$(basename "$f" .sql)
    case $p in B10*) cp data/B10mau.mdb "data/$p.t01" ;; esac
    sqlite3 "data/$p.t01" < "$f"
done
rm -f test.txt
