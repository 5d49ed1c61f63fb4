#!/usr/bin/env python3
# Stand-in for the query service that WebServices.fktWebQuery posts to: the real one can't be had.
# It answers a POST of "qry" to /scripts/queryService.php by running the query on a small SQLite
# database of its own and sending back the first value of the first row and a newline (an empty
# line when there is no row); any other path gets 404, a failing query 500.
# Usage: python3 queryservice.py PORT   (listens on 127.0.0.1; point http_proxy at it)
import sqlite3
import sys
import urllib.parse
from http.server import BaseHTTPRequestHandler, HTTPServer

db = sqlite3.connect(":memory:", check_same_thread=False)
db.executescript("""
CREATE TABLE programme (name TEXT PRIMARY KEY, version TEXT);
INSERT INTO programme VALUES ('PMWebUpdate', '1.0.0'), ('PMBAS3264650', '1.0.0');
""")


class Handler(BaseHTTPRequestHandler):
    def do_POST(self):
        if urllib.parse.urlsplit(self.path).path != "/scripts/queryService.php":
            self.send_error(404)
            return
        body = self.rfile.read(int(self.headers.get("Content-Length", 0))).decode("ascii")
        query = urllib.parse.parse_qs(body, keep_blank_values=True).get("qry", [""])[0]
        try:
            row = db.execute(query).fetchone()
        except sqlite3.Error as e:
            self.send_error(500, str(e))
            return
        reply = ("" if row is None else str(row[0])) + "\n"
        self.send_response(200)
        self.send_header("Content-Type", "text/plain; charset=utf-8")
        self.send_header("Content-Length", str(len(reply.encode())))
        self.end_headers()
        self.wfile.write(reply.encode())


HTTPServer(("127.0.0.1", int(sys.argv[1])), Handler).serve_forever()
