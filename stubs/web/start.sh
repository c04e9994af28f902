# Sourced: starts the web stand-in (proxy.py) in the background with its state in the folder
# given, trusts its CA for Mono in $HOME, and points http_proxy/https_proxy at it.
web_state="$1"
mkdir -p "$web_state"
web_fifo="$web_state/ready"; rm -f "$web_fifo"; mkfifo "$web_fifo"
python3 "$(dirname "${BASH_SOURCE[0]}")/proxy.py" "$web_state" "${WEB_PORT:-8118}" > "$web_fifo" 2> "$web_state/proxy.log" &
web_pid=$!
read -r _ < "$web_fifo"
cert-sync --quiet --user "$web_state/ca.pem" > /dev/null
export http_proxy="http://127.0.0.1:${WEB_PORT:-8118}" https_proxy="http://127.0.0.1:${WEB_PORT:-8118}"
export no_proxy=""
trap 'kill $web_pid 2>/dev/null' EXIT
