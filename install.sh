#!/bin/bash
# Installs, on Debian, what the game needs beside the .NET SDK: Mono with its Windows Forms to run
# it and its tests, Xvfb for a display without a screen, and xchm to show Rules.chm.
set -e
[ "$(id -u)" = 0 ] || sudo=sudo
export DEBIAN_FRONTEND=noninteractive
$sudo apt-get update
$sudo apt-get install -y --no-install-recommends mono-devel libmono-system-windows-forms4.0-cil xvfb xauth xchm
