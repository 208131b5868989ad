#!/usr/bin/env bash
# Installs the Debian packages that building, running and testing ffmpいーじー here need (skips what is there).
set -e
pkgs="mono-runtime mono-devel ca-certificates-mono openssl libmono-system-windows-forms4.0-cil xvfb xauth ffmpeg fonts-ipafont-gothic gcc xterm nano"
missing=$(for p in $pkgs; do dpkg -s "$p" >/dev/null 2>&1 || echo "$p"; done)
if [ -n "$missing" ]; then
  apt-get update
  DEBIAN_FRONTEND=noninteractive apt-get install -y --no-install-recommends $missing
fi
