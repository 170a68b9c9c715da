#!/usr/bin/env bash
# Builds SASGUI and starts it from its output folder (it reads coresas.dll from there).
set -euo pipefail
cd "$(dirname "$0")"
dotnet build 002_SASGUI/src
cd 002_SASGUI/src/bin/Debug/net48
if [ -n "${DISPLAY:-}" ]; then mono SASGUI.exe; else xvfb-run -a mono SASGUI.exe; fi
