#!/usr/bin/python3
# Stand-in for the update server, which can't be had here: serves the folder given as the first
# argument (files/ beside this script holds the current version file) over FTP on 127.0.0.1
# port 21 to the user ftpuser, with the password in src/App.config. Needs python3-pyftpdlib.
import sys

from pyftpdlib.authorizers import DummyAuthorizer
from pyftpdlib.handlers import FTPHandler
from pyftpdlib.servers import FTPServer

FTPHandler.authorizer = DummyAuthorizer()
FTPHandler.authorizer.add_user("ftpuser", "YOUR_FTP_PASSWORD", sys.argv[1])
FTPServer(("127.0.0.1", 21), FTPHandler).serve_forever()
