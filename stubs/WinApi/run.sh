#!/bin/sh
# Start command of PathGui under Mono: run.sh <path of PathProgram.exe> (needs an X display).
# Runs the program in its own folder (beside libwinapi.so and its .exe.config with the dllmap),
# with the Notepad stand-in beside this script on the PATH.
# Stand-in for the host's registry content: Windows always has the two Environment keys, Mono's
# registry starts empty; each is filled here from the process environment when it is missing
# (Windows' list separator ';' in place of ':'):
#   HKEY_CURRENT_USER\Environment: TEMP and TMP, and CLASSPATH when set;
#   HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Environment: Path.
# The machine part lives in $MONO_REGISTRY_PATH (default /etc/mono/registry; ~/.mono/registry
# when that is not writable), the user part in ~/.mono/registry.
set -e
stubs=$(cd "$(dirname "$0")" && pwd)
exe=$(cd "$(dirname "$1")" && pwd)/$(basename "$1")
machine=${MONO_REGISTRY_PATH:-/etc/mono/registry}
mkdir -p "$machine" 2>/dev/null || true
if [ ! -w "$machine" ]; then machine=$HOME/.mono/registry; export MONO_REGISTRY_PATH=$machine; fi

esc() { printf '%s' "$1" | tr : ';' | sed 's/&/\&amp;/g; s/</\&lt;/g; s/>/\&gt;/g'; }
fill() { # fill DIR NAME VALUE...: writes the key's values when the key is missing
  [ -d "$1" ] && return 0
  mkdir -p "$1"; out=$1/values.xml; shift
  printf '<values>' > "$out"
  while [ $# -gt 1 ]; do printf '<value name="%s" type="string">%s</value>' "$1" "$(esc "$2")" >> "$out"; shift 2; done
  printf '</values>\n' >> "$out"
}
tmp=${TMPDIR:-/tmp}
fill "$HOME/.mono/registry/CurrentUser/environment" TEMP "$tmp" TMP "$tmp" ${CLASSPATH:+CLASSPATH "$CLASSPATH"}
fill "$machine/LocalMachine/system/currentcontrolset/control/session manager/environment" Path "$PATH"

cd "$(dirname "$exe")"
PATH=$stubs:$PATH exec mono "$exe"
