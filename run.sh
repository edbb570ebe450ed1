#!/usr/bin/env bash
# Starts the program (README: "Start").
source "$(dirname "$0")/services.sh" src/gartaza.vbproj
cd build && exec mono gartaza.exe
