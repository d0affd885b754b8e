#!/usr/bin/env bash
# Installs what WelnoZo needs beside the .NET SDK: Mono, which runs the net48 program, and Xvfb.
set -e
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null || ! command -v python3 >/dev/null; then
    apt-get update -qq
    DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-complete xvfb python3 >/dev/null
fi
