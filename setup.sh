#!/usr/bin/env bash
# Installs Mono, Xvfb and a 32-bit Mono (mono32) where they are missing, builds the C stand-ins
# into .build/lib64 and .build/lib32, and builds the solution in Release.
set -euo pipefail
cd "$(dirname "$0")"
export DEBIAN_FRONTEND=noninteractive
if ! command -v mono >/dev/null || ! command -v Xvfb >/dev/null || ! command -v gcc >/dev/null; then
  apt-get update -qq && apt-get install -y -qq mono-complete xvfb gcc >/dev/null
fi
case $(uname -m) in
  x86_64) arch=i386 cc32="gcc -m32" ;;
  aarch64) arch=armhf cc32=arm-linux-gnueabihf-gcc ;;
  *) arch= ;;
esac
if [ -n "$arch" ] && ! command -v mono32 >/dev/null; then
  (
    dpkg --add-architecture $arch && apt-get update -qq
    if [ $arch = i386 ]; then cross=gcc-multilib; libc=libc6:i386; else cross=gcc-arm-linux-gnueabihf; libc=libc6:armhf; fi
    apt-get install -y -qq --no-install-recommends $cross $libc $(printf '%s:'$arch' ' libgcc-s1 zlib1g \
      libgssapi-krb5-2 libx11-6 libcairo2 libexif12 libfontconfig1 libgif7 libglib2.0-0 libharfbuzz0b \
      libjpeg62-turbo libpango-1.0-0 libpangocairo-1.0-0 libpng16-16 libtiff6) >/dev/null
    rm -rf /opt/mono32 && mkdir -p /opt/mono32 && cd /opt/mono32
    apt-get download mono-runtime-sgen:$arch mono-runtime-common:$arch libgdiplus:$arch >/dev/null
    for deb in *.deb; do dpkg -x "$deb" .; done
    sed 's#$mono_libdir#/opt/mono32/usr/lib#g' /etc/mono/config > config
    printf '#!/bin/sh\nLD_LIBRARY_PATH=/opt/mono32/usr/lib${LD_LIBRARY_PATH:+:$LD_LIBRARY_PATH} exec /opt/mono32/usr/bin/mono-sgen --config /opt/mono32/config "$@"\n' > /usr/local/bin/mono32
    chmod +x /usr/local/bin/mono32
  ) || echo "No 32-bit Mono on this $(uname -m) machine: CardReader's tests cannot run here."
fi
mkdir -p .build/lib64 .build/lib32
for stub in stubs/kernel32 stubs/ctapi; do
  [ -d $stub ] || continue
  gcc -shared -fPIC -O2 -o .build/lib64/lib$(basename $stub).so $stub/*.c -ldl
  if command -v mono32 >/dev/null; then $cc32 -shared -fPIC -O2 -o .build/lib32/lib$(basename $stub).so $stub/*.c -ldl; fi
done
dotnet build Suite.slnx -c Release -v q -nologo
