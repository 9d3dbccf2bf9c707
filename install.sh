#!/usr/bin/env bash
# Installs what a new Debian machine lacks to build, run and test the suite (run as root).
set -e
apt-get update -qq
DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-devel libmono-system-windows-forms4.0-cil \
    libmono-system-data4.0-cil libmono-sqlite4.0-cil sqlite3 xvfb xauth xdotool gcc fonts-ipafont >/dev/null
