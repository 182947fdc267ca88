#!/usr/bin/python3
"""Stand-in for the mail server that the registration form sends to (no mail server is reachable
from these machines). It hands on to aiosmtpd (Debian's python3-aiosmtpd): SMTP on 127.0.0.1:587
with STARTTLS and a login that it accepts. Each message received is printed whole and written to
a new file in the folder that the environment variable MAILBOX names.

When it starts it points the code's host name at 127.0.0.1 in /etc/hosts, makes a throwaway CA and
a certificate for that name, and tells Mono to trust the CA (cert-sync --user). Run it as root.
Mono's SmtpClient offers TLS 1.0 only, so the TLS context allows it.
"""
import os
import ssl
import subprocess
import tempfile
import threading

from aiosmtpd.controller import Controller
from aiosmtpd.smtp import AuthResult

HOST = "smtp.gmail.com"  # the host that btnOnline_Click dials
MAILBOX = os.environ["MAILBOX"]


def point_host_here():
    with open("/etc/hosts") as hosts:
        if f"127.0.0.1 {HOST}\n" in hosts.read():
            return
    with open("/etc/hosts", "a") as hosts:
        hosts.write(f"127.0.0.1 {HOST}\n")


def make_certificate(folder):
    def openssl(*args):
        subprocess.run(("openssl",) + args, check=True, capture_output=True)

    # Mono picks a CA by its name, so each start's CA has a name of its own.
    ca, key, csr, crt = (os.path.join(folder, name) for name in ("ca", "server.key", "server.csr", "server.crt"))
    openssl("req", "-x509", "-newkey", "rsa:2048", "-nodes", "-days", "2", "-subj", f"/CN=Throwaway test CA {os.path.basename(folder)}",
            "-keyout", ca + ".key", "-out", ca + ".crt")
    openssl("req", "-newkey", "rsa:2048", "-nodes", "-subj", f"/CN={HOST}", "-keyout", key, "-out", csr)
    extensions = os.path.join(folder, "san.ext")
    with open(extensions, "w") as f:
        f.write(f"subjectAltName=DNS:{HOST}\n")
    openssl("x509", "-req", "-in", csr, "-CA", ca + ".crt", "-CAkey", ca + ".key", "-CAcreateserial",
            "-days", "2", "-extfile", extensions, "-out", crt)
    subprocess.run(("cert-sync", "--quiet", "--user", ca + ".crt"), check=True, capture_output=True)
    context = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
    context.minimum_version = ssl.TLSVersion.TLSv1
    context.set_ciphers("DEFAULT:@SECLEVEL=0")
    context.load_cert_chain(crt, key)
    return context


class Mailbox:
    async def handle_DATA(self, server, session, envelope):
        text = envelope.content.decode("utf-8", "replace")
        count = len(os.listdir(MAILBOX))
        with open(os.path.join(MAILBOX, f"{count + 1:04}.eml"), "w") as f:
            f.write(text)
        print(f"--- message from {envelope.mail_from} to {', '.join(envelope.rcpt_tos)}\n{text}", flush=True)
        return "250 OK"


def accept_login(server, session, envelope, mechanism, auth_data):
    return AuthResult(success=True)


if __name__ == "__main__":
    os.makedirs(MAILBOX, exist_ok=True)
    point_host_here()
    context = make_certificate(tempfile.mkdtemp())
    controller = Controller(Mailbox(), hostname="127.0.0.1", port=587, tls_context=context,
                            require_starttls=True, authenticator=accept_login)
    controller.start()
    print(f"listening on 127.0.0.1:587 for {HOST}, writing to {MAILBOX}", flush=True)
    threading.Event().wait()
