# Stand-in for a mail server's own delivery: Debian's aiosmtpd with its Mailbox handler, which
# stores each mail in a Maildir folder, and, as a mail server does for the mail its own clients
# hand it, puts a Message-Id and a Date line at the top of a mail that has none (Mono's
# System.Web.Mail, which VelnoVan sends with, writes neither). Start it with this folder on
# PYTHONPATH:
#   /usr/bin/python3 -m aiosmtpd -n -l 127.0.0.1:25 -c velnovan_mailbox.StampingMailbox DIR
from email.utils import formatdate, make_msgid

from aiosmtpd.handlers import Mailbox


class StampingMailbox(Mailbox):
    def handle_message(self, message):
        headers = message.items()
        names = [name.lower() for name, value in headers]
        for name in names:
            del message[name]
        if 'message-id' not in names:
            message['Message-Id'] = make_msgid()
        if 'date' not in names:
            message['Date'] = formatdate(localtime=True)
        for name, value in headers:
            message[name] = value
        super().handle_message(message)
