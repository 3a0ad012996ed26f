#!/usr/bin/env python3
"""Stand-in for the program's web site (software.example), which can't be reached here.

An HTTP proxy on 127.0.0.1 that answers every request with the file of the same path under a
folder (stubs/site by default), whatever host the request names. Run the program with
http_proxy=http://127.0.0.1:PORT so that its update check and pages come from here.

Usage: python3 stubs/site.py [PORT [FOLDER]]   (PORT defaults to 8931)
"""
import functools, http.server, os, sys, urllib.parse


class Handler(http.server.SimpleHTTPRequestHandler):
    def do_GET(self):
        # A proxied request names the whole URL; only its path selects the file.
        self.path = urllib.parse.urlsplit(self.path).path or "/"
        super().do_GET()


port = int(sys.argv[1]) if len(sys.argv) > 1 else 8931
folder = sys.argv[2] if len(sys.argv) > 2 else os.path.join(os.path.dirname(os.path.abspath(__file__)), "site")
http.server.ThreadingHTTPServer(("127.0.0.1", port), functools.partial(Handler, directory=folder)).serve_forever()
