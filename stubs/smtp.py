#!/usr/bin/python3
# Stand-in for the providers' SMTP servers (smtp.live.com, smtp.gmail.com, smtp.mail.yahoo.com), built on
# aiosmtpd: listens on 127.0.0.1 port 587, requires STARTTLS before AUTH, accepts only the accounts in
# stubs/accounts and keeps every message it receives, whole, as a file in the mailbox folder.
# Usage: smtp.py CERT KEY MAILBOX (stubs/with-mail starts it).
import os, signal, ssl, sys, time
from aiosmtpd.controller import Controller
from aiosmtpd.smtp import AuthResult, LoginPassword

cert, key, mailbox = sys.argv[1:4]
with open(os.path.join(os.path.dirname(os.path.abspath(__file__)), "accounts")) as f:
    accounts = dict(line.split(None, 1) for line in f.read().splitlines() if line.strip())


def authenticate(server, session, envelope, mechanism, auth_data):
    ok = isinstance(auth_data, LoginPassword) and \
        accounts.get(auth_data.login.decode()) == auth_data.password.decode()
    return AuthResult(success=ok, handled=False)


class Mailbox:
    async def handle_DATA(self, server, session, envelope):
        name = os.path.join(mailbox, "%d.eml" % time.time_ns())
        with open(name, "wb") as f:
            f.write(envelope.original_content)
        return "250 OK"


context = ssl.create_default_context(ssl.Purpose.CLIENT_AUTH)
context.set_ciphers("DEFAULT:@SECLEVEL=0")
context.load_cert_chain(cert, key)
controller = Controller(Mailbox(), hostname="127.0.0.1", port=587, tls_context=context, require_starttls=True,
                        authenticator=authenticate, auth_require_tls=True)
controller.start()
signal.sigwait([signal.SIGTERM, signal.SIGINT])
controller.stop()
