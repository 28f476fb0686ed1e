#!/usr/bin/env bash
# Starts CallSearch here, from the folder that holds CallSearch.exe, with the stand-ins of
# stubs/: a display with a window manager when none is given, Mono's path mapping, the registry
# value, and the server stand-in with the program's own host names mapped to 127.0.0.1 for the
# program's process only. Extra arguments run instead of the program (the tests use this).
# CALLSEARCH_PUBLISHED_VERSION sets the version the update stand-in publishes (the file named by
# CALLSEARCH_VERSION_FILE, which can be changed while it runs).
set -u
stubs=$(cd "$(dirname "$0")" && pwd)
run=$(mktemp -d)
pids=()
trap 'kill "${pids[@]}" 2>/dev/null; rm -rf "$run"' EXIT
if [ -z "${DISPLAY:-}" ]; then
    Xvfb :57 -screen 0 1280x1024x24 >/dev/null 2>&1 & pids+=($!)
    export DISPLAY=:57
    sleep 1
    openbox >/dev/null 2>&1 & pids+=($!)
fi
names="data.fcc.gov apc-cap.ic.gc.ca www.updates.example"
openssl req -x509 -newkey rsa:2048 -nodes -days 2 -subj "/CN=callsearch-stand-in-$(date +%s%N)" \
    -addext "subjectAltName=$(printf 'DNS:%s,' $names | sed 's/,$//')" \
    -keyout "$run/key.pem" -out "$run/cert.pem" >/dev/null 2>&1
cert-sync --quiet --user "$run/cert.pem" >/dev/null
export CALLSEARCH_VERSION_FILE="$run/version"
echo "${CALLSEARCH_PUBLISHED_VERSION:-1.0.0.0}" > "$CALLSEARCH_VERSION_FILE"
python3 "$stubs/servers/server.py" "$run/cert.pem" "$run/key.pem" "$CALLSEARCH_VERSION_FILE" & pids+=($!)
{ cat /etc/hosts; echo "127.0.0.1 $names"; } > "$run/hosts"
sleep 1
[ $# -gt 0 ] || set -- mono CallSearch.exe
unshare -m sh -c 'mount --bind "$0" /etc/hosts && exec "$@"' "$run/hosts" \
    env MONO_IOMAP=all MONO_REGISTRY_PATH="$stubs/registry" "$@"
