#!/usr/bin/env bash
# Installs what is missing (Mono, Xvfb, PostgreSQL), loads the sample database of stubs/, then builds and runs all tests.
set -e
cd "$(dirname "$0")"
missing=""
for package in mono-complete xvfb xauth; do dpkg -s $package >/dev/null 2>&1 || missing="$missing $package"; done
if [ -n "$missing" ]; then apt-get update; DEBIAN_FRONTEND=noninteractive apt-get install -y $missing; fi
bash stubs/db.sh
if [ -n "$DISPLAY" ]; then dotnet test MasterDetailLinqVB.slnx; else xvfb-run -a dotnet test MasterDetailLinqVB.slnx; fi
