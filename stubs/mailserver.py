# Stand-in for the vendor's mail server (mail.vendor.example): SMTP on 127.0.0.1:25 with
# STARTTLS and login; each message it receives is written to a new file under stubs/mail/.
import datetime
import os
import ssl
import sys
import threading

from aiosmtpd.controller import Controller
from aiosmtpd.smtp import AuthResult

HERE = os.path.dirname(os.path.abspath(__file__))
MAIL_DIR = os.path.join(HERE, "mail")
CERT = os.path.join(HERE, "vendor.crt")
KEY = os.path.join(HERE, "vendor.key")


class SaveToFile:
    async def handle_DATA(self, server, session, envelope):
        os.makedirs(MAIL_DIR, exist_ok=True)
        name = datetime.datetime.now().strftime("%Y%m%d-%H%M%S-%f") + ".eml"
        with open(os.path.join(MAIL_DIR, name), "xb") as f:
            f.write(b"Envelope-From: " + envelope.mail_from.encode() + b"\r\n")
            f.write(b"Envelope-To: " + ", ".join(envelope.rcpt_tos).encode() + b"\r\n\r\n")
            f.write(envelope.content)
        print("saved", name, "from", envelope.mail_from, "to", envelope.rcpt_tos, flush=True)
        return "250 Message accepted for delivery"


def accept_login(server, session, envelope, mechanism, auth_data):
    print("login", mechanism, auth_data.login, flush=True)
    return AuthResult(success=True)


def main():
    ctx = ssl.create_default_context(ssl.Purpose.CLIENT_AUTH)
    ctx.load_cert_chain(CERT, KEY)
    # Mono's own TLS code offers only old protocol versions and ciphers.
    ctx.set_ciphers("DEFAULT:@SECLEVEL=0")
    ctx.minimum_version = ssl.TLSVersion.TLSv1
    controller = Controller(
        SaveToFile(),
        hostname="127.0.0.1",
        port=25,
        server_hostname="mail.vendor.example",
        tls_context=ctx,
        require_starttls=True,
        authenticator=accept_login,
        auth_require_tls=True,
    )
    controller.start()
    print("listening on 127.0.0.1:25", flush=True)
    threading.Event().wait()


if __name__ == "__main__":
    sys.exit(main())
