#!/usr/bin/python3
# Stand-in for the update server, which can't be had here: serves the folder given as the first
# argument (files/ beside this script holds the current version file) over FTP on 127.0.0.1
# port 21 to the user and password in src/App.config. Needs python3-pyftpdlib.
import os
import sys
from xml.etree import ElementTree

from pyftpdlib.authorizers import DummyAuthorizer
from pyftpdlib.handlers import FTPHandler
from pyftpdlib.servers import FTPServer

config = ElementTree.parse(os.path.join(os.path.dirname(os.path.abspath(__file__)), "..", "..", "src", "App.config"))
settings = {add.get("key"): add.get("value") for add in config.iter("add")}
FTPHandler.authorizer = DummyAuthorizer()
FTPHandler.authorizer.add_user(settings["FtpUsername"], settings["FtpPassword"], sys.argv[1])
FTPServer(("127.0.0.1", 21), FTPHandler).serve_forever()
