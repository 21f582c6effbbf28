#!/usr/bin/env bash
# Stand-in Oracle server: starts MariaDB on this machine and gives it what the program logs on to,
# the database orcl (the Service typed into the form), the user scott / tiger and a fresh EMP table
# from src/EMP.sql. Run it again for a fresh table. Needs root (or sudo) for the service.
set -euo pipefail
cd "$(dirname "$0")/.."
run() { if [ "$(id -u)" = 0 ]; then "$@"; else sudo "$@"; fi; }
run service mariadb start >/dev/null
run mysql <<'SQL'
CREATE DATABASE IF NOT EXISTS orcl;
CREATE USER IF NOT EXISTS 'scott'@'localhost' IDENTIFIED BY 'tiger';
GRANT ALL ON orcl.* TO 'scott'@'localhost';
DROP TABLE IF EXISTS orcl.EMP;
SQL
run mysql orcl < src/EMP.sql
