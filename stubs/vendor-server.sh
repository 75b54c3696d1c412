#!/usr/bin/env bash
# STAND-IN for the vendor's download servers (downloads.example, www.launcher-vendor.example,
# launcher-vendor.example), which can't be had. Python's http.server, wrapped in an ssl context, serves
# a folder over HTTPS on port 443 (the URLs in the launcher name no port) with a fresh self-signed
# certificate for the three names that Mono is told to trust (cert-sync --user), and /etc/hosts points
# the names at 127.0.0.1.
# Run as root (port 443, /etc/hosts): as the user who runs the launcher, or through sudo by that user
# (the certificate goes into that user's Mono trust store).
#
#   vendor-server.sh start <folder>   serve <folder>, laid out like the two URL trees:
#       <folder>/log/update_official/SpecialCodes/Support_Stuff/<patch|updater|game_update|1..5|9000..9005>/support.zip
#       <folder>/releases/update/updGameVersion.txt   <folder>/releases/update/update.zip
#   vendor-server.sh stop             stop the server, take the hosts entries and the certificate out again
#
# Nothing is served but what is in <folder>; its content is made by the caller. A file that is not there
# is answered with 404, as a real server does.
set -eu
[ "$(id -u)" = 0 ] || { echo "$0: run as root (port 443, /etc/hosts)" >&2; exit 1; }
state=/tmp/vendor-server-standin
names="downloads.example www.launcher-vendor.example launcher-vendor.example"
mark="# vendor-server stand-in"

stop() {
    if [ -f "$state/pid" ]; then kill "$(cat "$state/pid")" 2>/dev/null || true; fi
    if [ -f "$state/trusted" ]; then xargs -r rm -f < "$state/trusted"; fi
    if grep -q "$mark" /etc/hosts; then
        grep -v "$mark" /etc/hosts > "$state.hosts" || true
        cat "$state.hosts" > /etc/hosts    # in place: /etc/hosts may be a mount point
        rm -f "$state.hosts"
    fi
    rm -rf "$state"
}

case "${1:-}" in
start)
    folder=$(cd "${2:?usage: $0 start <folder>}" && pwd)
    stop
    mkdir -p "$state"
    san=$(printf 'DNS:%s,' $names)
    openssl req -x509 -newkey ec -pkeyopt ec_paramgen_curve:prime256v1 -nodes -days 2 \
        -subj "/CN=vendor-server stand-in $(date +%s%N)" -addext "subjectAltName=${san%,}" \
        -addext "basicConstraints=critical,CA:FALSE" -keyout "$state/key.pem" -out "$state/cert.pem" 2>/dev/null
    store="${XDG_CONFIG_HOME:-$HOME/.config}/.mono"; sync=(cert-sync)
    if [ -n "${SUDO_USER:-}" ]; then    # run through sudo: trust it for the user who ran sudo
        store="$(getent passwd "$SUDO_USER" | cut -d: -f6)/.config/.mono"; sync=(sudo -u "$SUDO_USER" -H cert-sync)
    fi
    find "$store" -type f 2>/dev/null | sort > "$state/before"
    "${sync[@]}" --quiet --user "$state/cert.pem" >/dev/null
    find "$store" -type f | sort | comm -13 "$state/before" - > "$state/trusted"
    echo "127.0.0.1 $names $mark" >> /etc/hosts
    python3 -c 'import functools, http.server, ssl, sys
ctx = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
ctx.load_cert_chain(sys.argv[1], sys.argv[2])
handler = functools.partial(http.server.SimpleHTTPRequestHandler, directory=sys.argv[3])
server = http.server.ThreadingHTTPServer(("127.0.0.1", 443), handler)
server.socket = ctx.wrap_socket(server.socket, server_side=True, do_handshake_on_connect=False)
server.serve_forever()' "$state/cert.pem" "$state/key.pem" "$folder" < /dev/null > "$state/log" 2>&1 &
    echo $! > "$state/pid"
    for _ in $(seq 50); do
        if (exec 3<>/dev/tcp/127.0.0.1/443) 2>/dev/null; then exit 0; fi
        sleep 0.1
    done
    echo "vendor-server stand-in did not start:" >&2; cat "$state/log" >&2; stop; exit 1 ;;
stop)
    stop ;;
*)
    echo "usage: $0 start <folder> | stop" >&2; exit 2 ;;
esac
