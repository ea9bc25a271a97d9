"""Stand-in for the vendor's FTP server (see README): Debian's pyftpdlib on 127.0.0.1, with the user, password and
folder from the stand-ins' settings. Every upload is stored byte for byte, whatever the transfer type: the program
uploads photos with transfer type 1 (ASCII), and no line ends are translated."""
import os

from pyftpdlib.authorizers import DummyAuthorizer
from pyftpdlib.handlers import DTPHandler, FTPHandler
from pyftpdlib.servers import FTPServer


class ByteForByte(DTPHandler):
    def enable_receiving(self, type, cmd):
        super().enable_receiving("i", cmd)


def main():
    authorizer = DummyAuthorizer()
    authorizer.add_user(os.environ["STUB_FTP_USER"], os.environ["STUB_FTP_PASSWORD"], os.environ["STUB_FTP_DIR"],
                        perm="elradfmw")
    handler = FTPHandler
    handler.authorizer = authorizer
    handler.dtp_handler = ByteForByte
    FTPServer(("127.0.0.1", int(os.environ["STUB_FTP_PORT"])), handler).serve_forever()


if __name__ == "__main__":
    main()
