#!/usr/bin/python3
"""Stand-in mail server for RSFeedback: a small SMTP server, not the real mail host.

Listens on 127.0.0.1 port 25 with STARTTLS (TLS 1.0 allowed, as Mono's SmtpClient speaks no
newer) and refuses mail without it, accepts any login and writes each message it receives as a
.eml file into the folder given as its argument (default /tmp/delo2mail-inbox). At its first start
it makes a certificate for localhost in ~/.config/delo2mail-smtp and makes it trusted for Mono with
`cert-sync --user`. Needs Debian's python3-aiosmtpd.
"""
import os, ssl, subprocess, sys, threading, time
from aiosmtpd.controller import Controller
from aiosmtpd.smtp import AuthResult

inbox = sys.argv[1] if len(sys.argv) > 1 else '/tmp/delo2mail-inbox'
os.makedirs(inbox, exist_ok=True)
certs = os.path.expanduser('~/.config/delo2mail-smtp')
cert, key = os.path.join(certs, 'cert.pem'), os.path.join(certs, 'key.pem')
if not os.path.exists(cert):
    os.makedirs(certs, exist_ok=True)
    # A subject of its own, so that Mono's store, which files certificates by subject, keeps it apart
    # from an older one for localhost.
    subprocess.run(['openssl', 'req', '-x509', '-newkey', 'rsa:2048', '-nodes', '-days', '3650',
                    '-subj', '/CN=localhost/O=stand-in %d' % time.time(), '-addext', 'subjectAltName=DNS:localhost',
                    '-keyout', key, '-out', cert], check=True, capture_output=True)
    subprocess.run(['cert-sync', '--user', cert], check=True, capture_output=True)

context = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
context.minimum_version = ssl.TLSVersion.TLSv1
context.set_ciphers('DEFAULT:@SECLEVEL=0')
context.load_cert_chain(cert, key)


class Inbox:
    async def handle_DATA(self, server, session, envelope):
        name = os.path.join(inbox, '%.6f.eml' % time.time())
        with open(name, 'wb') as f:
            f.write(envelope.content)
        return '250 Message accepted for delivery'


controller = Controller(Inbox(), hostname='127.0.0.1', port=25, tls_context=context, require_starttls=True,
                        authenticator=lambda *args: AuthResult(success=True))
controller.start()
print('stand-in SMTP server on 127.0.0.1:25, writing to', inbox, flush=True)
threading.Event().wait()
