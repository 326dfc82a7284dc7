#!/usr/bin/env bash
# FTP server from Debian's python3-pyftpdlib, on this machine only (localhost:21): plain FTP and
# explicit TLS, one user (prinedor / prinedor) whose home, $FTP_HOME, holds the cnpj folders.
# Its certificate, for localhost, is made here and trusted by Mono (cert-sync).
set -e
FTP_HOME=${FTP_HOME:-/tmp/prinedor_ftp}
CERT=${FTP_CERT:-/tmp/prinedor_ftp_cert.pem}
mkdir -p "$FTP_HOME"
if [ ! -f "$CERT" ]; then
  openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj "/CN=localhost" \
    -addext "subjectAltName=DNS:localhost" -keyout "$CERT" -out "$CERT" 2>/dev/null
  cert-sync "$CERT" >/dev/null
fi
if ! (exec 3<>/dev/tcp/127.0.0.1/21) 2>/dev/null; then
  nohup /usr/bin/python3 - "$FTP_HOME" "$CERT" >/tmp/prinedor_ftp.log 2>&1 <<'PY' &
import sys
from pyftpdlib.authorizers import DummyAuthorizer
from pyftpdlib.handlers import TLS_FTPHandler
from pyftpdlib.servers import FTPServer
authorizer = DummyAuthorizer()
authorizer.add_user("prinedor", "prinedor", sys.argv[1], perm="elradfmw")
TLS_FTPHandler.authorizer = authorizer
TLS_FTPHandler.certfile = sys.argv[2]
FTPServer(("localhost", 21), TLS_FTPHandler).serve_forever()
PY
  for i in $(seq 50); do (exec 3<>/dev/tcp/127.0.0.1/21) 2>/dev/null && break; sleep 0.2; done
fi
echo "FTP on localhost:21 (prinedor / prinedor), home $FTP_HOME"
