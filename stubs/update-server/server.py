#!/usr/bin/env python3
"""Stand-in for the vendor's update server (www.updates.example), which cannot be had.

The program keeps its URL; its http_proxy points here. A GET for any host is answered with the
file of the same path under files/ (latestupdate/Rupdate.txt and the update it names), or 404.
Nothing is ever forwarded. Listens on 127.0.0.1 only.
Usage: python3 server.py [PORT]   (default 8642; 0 picks a free one); prints the port when ready.
"""
import functools, http.server, os, sys, urllib.parse


class Handler(http.server.SimpleHTTPRequestHandler):
    def translate_path(self, path):
        return super().translate_path(urllib.parse.urlsplit(path).path)

    def log_message(self, *args):
        pass


files = os.path.join(os.path.dirname(os.path.abspath(__file__)), "files")
port = int(sys.argv[1]) if len(sys.argv) > 1 else 8642
server = http.server.HTTPServer(("127.0.0.1", port), functools.partial(Handler, directory=files))
print(server.server_address[1], flush=True)
server.serve_forever()
