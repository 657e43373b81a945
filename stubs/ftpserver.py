#!/usr/bin/env python3
"""Stand-in for ePlay's FTP servers: one pyftpdlib server on 127.0.0.1:21 whose root serves
every ftp.*.example host name the program uses. It accepts any login and password.
Usage: ftpserver.py ROOT"""
import datetime
import os
import sys

from pyftpdlib.authorizers import DummyAuthorizer
from pyftpdlib.handlers import FTPHandler
from pyftpdlib.servers import FTPServer

FOLDERS = ["ePlay/playaz", "ePlay/movies", "ePlay/shows", "ePlay/mfiles", "ePlay/mcharts",
           "ePlay/tcharts", "ePlay/ucharts", "ePlay/ratings", "ePlay/public/UK",
           "quaratec/ePlay/playaz", "quaratec/ePlay/movies", "quaratec/ePlay/shows",
           "quaratec/ePlay/cgi-bin"]


class AnyLogin(DummyAuthorizer):
    def __init__(self, root):
        super().__init__()
        self.root = root

    def validate_authentication(self, username, password, handler):
        if not self.has_user(username):
            self.add_user(username, "", self.root, perm="elradfmwMT")


root = os.path.abspath(sys.argv[1])
month = "{0.year}-{0.month}".format(datetime.date.today())  # the charts' folder for this month
for folder in FOLDERS + ["ePlay/mcharts/" + month, "ePlay/tcharts/" + month, "ePlay/ucharts/" + month]:
    os.makedirs(os.path.join(root, folder), exist_ok=True)
open(os.path.join(root, "ePlay/names.txt"), "a").close()
if not os.path.exists(os.path.join(root, "ePlay/version.txt")):
    open(os.path.join(root, "ePlay/version.txt"), "w").write("1.0.0.0")
handler = FTPHandler
handler.authorizer = AnyLogin(root)
handler.passive_ports = range(30000, 30100)
FTPServer(("127.0.0.1", 21), handler).serve_forever()
