#!/usr/bin/python3
"""Stand-in for the mail provider's SMTP server that the Bug Reporter (Form3) sends through.

It hands on to Debian's python3-aiosmtpd: it listens on 127.0.0.1:587, offers STARTTLS with a
certificate that it makes at its start and adds to Mono's trust store (cert-sync --user), accepts
the login, and stores every message that it receives as a .eml file in the folder that it is given.

Usage: /usr/bin/python3 stubs/smtp/server.py FOLDER   (port 587 needs root)
"""
import os
import ssl
import subprocess
import sys
import tempfile
import time

from aiosmtpd.controller import Controller
from aiosmtpd.smtp import AuthResult

folder = sys.argv[1]
os.makedirs(folder, exist_ok=True)
keys = tempfile.mkdtemp()
cert, key = os.path.join(keys, "cert.pem"), os.path.join(keys, "key.pem")
subprocess.run(["openssl", "req", "-x509", "-newkey", "rsa:2048", "-nodes", "-days", "1",
                "-subj", "/CN=localhost/O=SMTP stand-in %d" % time.time_ns(), "-addext", "subjectAltName=DNS:localhost,IP:127.0.0.1",
                "-keyout", key, "-out", cert], check=True, capture_output=True)
subprocess.run(["cert-sync", "--user", cert], check=True, capture_output=True)

# Each certificate has a subject of its own: cert-sync does not replace a stored one of the same name.
# OpenSSL 3's defaults refuse the TLS 1.0 handshake that Mono's SmtpClient offers.
context = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
context.minimum_version = ssl.TLSVersion.TLSv1
context.set_ciphers("DEFAULT@SECLEVEL=0")
context.load_cert_chain(cert, key)


class Store:
    async def handle_DATA(self, server, session, envelope):
        with open(os.path.join(folder, "%d.eml" % time.time_ns()), "wb") as message:
            message.write(envelope.original_content)
        return "250 Message accepted for delivery"


controller = Controller(Store(), hostname="127.0.0.1", port=587, tls_context=context,
                        require_starttls=True, auth_require_tls=True,
                        authenticator=lambda server, session, envelope, mechanism, data: AuthResult(success=True))
controller.start()
print("listening on 127.0.0.1:587, storing messages in", folder, flush=True)
try:
    while True:
        time.sleep(3600)
finally:
    controller.stop()
