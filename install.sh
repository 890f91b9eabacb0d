#!/usr/bin/env bash
# Installs the Debian packages VALNOTRA needs to build, run and be tested under Mono, and the
# it_IT.UTF-8 locale it runs in. Does nothing for what is already there.
set -euo pipefail
need=""
for p in mono-complete xvfb xauth locales; do
  dpkg -s "$p" >/dev/null 2>&1 || need="$need $p"
done
if [ -n "$need" ]; then
  apt-get update -qq
  DEBIAN_FRONTEND=noninteractive apt-get install -y -qq $need >/dev/null
fi
if ! locale -a | grep -qix 'it_IT.utf8'; then
  sed -i 's/^# *it_IT.UTF-8/it_IT.UTF-8/' /etc/locale.gen
  locale-gen >/dev/null
fi
