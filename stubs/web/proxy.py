#!/usr/bin/env python3
"""Stand-in for the web servers the program fetches from, which can't be had here.

An HTTP proxy (the program's WebClient and URLDownloadToFile follow http_proxy) that answers
every URL the code asks for from its own data and the request, and never goes out:
  .../publicip.php          the caller's address, in the line format TestNewNetwork reads (or a
                            publicip.php in WEB_DATA)
  .../ver8.txt              the version line (data/ver8.txt)
  .../tornedex8.upd         the update installer: the build of stubs/UpdateInstaller, its stand-in
  .../sync.php              the network profile database (data/sync.php)
  .../dbcsvkey.php          the network map (data/dbcsvkey.php)
  .../uc?export=download... the speed test file, of a known size (https)
  .../addnetrank.php?...    records the submitted score in scores.txt and answers OK
  .../banner1.gif, 2.gif    plain banner images (data/)
For https (CONNECT) it presents a certificate for the asked host, signed by a CA that it makes at
start (ca.pem in its state folder, to be trusted by the run). A file in WEB_DATA, when set,
stands in for the one of the same name in data/, so tests can serve their own.

Use: proxy.py STATE_DIR [PORT]   (prints "ready" when it listens)
"""
import http.server
import os
import socket
import ssl
import subprocess
import sys
import threading
import urllib.parse

HERE = os.path.dirname(os.path.abspath(__file__))
STATE = os.path.abspath(sys.argv[1] if len(sys.argv) > 1 else "web-state")
PORT = int(sys.argv[2]) if len(sys.argv) > 2 else 8118
SPEED_FILE_SIZE = 63256
UPDATE_INSTALLER = os.path.join(HERE, "..", "UpdateInstaller", "bin", "Debug", "net48", "update.exe")
lock = threading.Lock()


def openssl(*args):
    subprocess.run(["openssl", *args], check=True, capture_output=True)


def make_ca():
    os.makedirs(STATE, exist_ok=True)
    key, pem = os.path.join(STATE, "ca.key"), os.path.join(STATE, "ca.pem")
    if not os.path.exists(pem):
        openssl("req", "-x509", "-newkey", "rsa:2048", "-nodes", "-keyout", key, "-out", pem,
                "-days", "30", "-subj", "/CN=Wireless Wizard web stand-in CA",
                "-addext", "basicConstraints=critical,CA:TRUE", "-addext", "keyUsage=critical,keyCertSign,cRLSign")


def host_context(host):
    """A TLS context with a certificate for host, signed by the stand-in's CA."""
    with lock:
        base = os.path.join(STATE, "host-" + host.replace("/", "_"))
        if not os.path.exists(base + ".pem"):
            ext = base + ".ext"
            with open(ext, "w") as f:
                f.write(f"subjectAltName=DNS:{host}\nbasicConstraints=CA:FALSE\nextendedKeyUsage=serverAuth\n")
            openssl("req", "-newkey", "rsa:2048", "-nodes", "-keyout", base + ".key", "-out", base + ".csr", "-subj", f"/CN={host}")
            openssl("x509", "-req", "-in", base + ".csr", "-CA", os.path.join(STATE, "ca.pem"), "-CAkey", os.path.join(STATE, "ca.key"),
                    "-CAcreateserial", "-out", base + ".pem", "-days", "30", "-extfile", ext)
    context = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
    context.load_cert_chain(base + ".pem", base + ".key")
    return context


def data_file(name):
    for folder in (os.environ.get("WEB_DATA"), os.path.join(HERE, "data")):
        if folder and os.path.isfile(os.path.join(folder, name)):
            with open(os.path.join(folder, name), "rb") as f:
                return f.read()
    return None


class Handler(http.server.BaseHTTPRequestHandler):
    protocol_version = "HTTP/1.1"
    tls_host = None

    def log_message(self, fmt, *args):
        sys.stderr.write("[web] " + (fmt % args) + "\n")

    def do_CONNECT(self):
        host = self.path.split(":")[0]
        self.send_response(200, "Connection established")
        self.end_headers()
        try:
            tls = host_context(host).wrap_socket(self.connection, server_side=True)
        except (ssl.SSLError, OSError) as e:
            self.log_message("TLS with %s failed: %s", host, e)
            self.close_connection = True
            return
        inner = Handler.__new__(Handler)
        inner.tls_host = host
        http.server.BaseHTTPRequestHandler.__init__(inner, tls, self.client_address, self.server)
        self.close_connection = True

    def do_GET(self):
        url = urllib.parse.urlsplit(self.path)
        host = url.hostname or self.tls_host or self.headers.get("Host", "")
        name = url.path.rsplit("/", 1)[-1]
        body = self.answer(host, name, urllib.parse.parse_qs(url.query))
        if body is None:
            self.send_response(404)
            body = b"not found"
        else:
            self.send_response(200)
        self.send_header("Content-Length", str(len(body)))
        self.send_header("Cache-Control", "no-cache")
        self.end_headers()
        self.wfile.write(body)

    def answer(self, host, name, query):
        if name == "publicip.php":
            return data_file(name) or (self.client_address[0] + " \r\n").encode()
        if name == "uc" and query.get("export") == ["download"]:
            return bytes(i % 251 for i in range(SPEED_FILE_SIZE))
        if name == "tornedex8.upd" and os.path.isfile(UPDATE_INSTALLER):
            with open(UPDATE_INSTALLER, "rb") as f:
                return f.read()
        if name == "addnetrank.php":
            with lock, open(os.path.join(STATE, "scores.txt"), "a") as f:
                f.write(urllib.parse.urlencode({k: v[0] for k, v in query.items()}) + "\n")
            return b"OK"
        return data_file(name)


def main():
    make_ca()
    server = http.server.ThreadingHTTPServer(("127.0.0.1", PORT), Handler)
    server.daemon_threads = True
    print("ready", flush=True)
    server.serve_forever()


if __name__ == "__main__":
    main()
