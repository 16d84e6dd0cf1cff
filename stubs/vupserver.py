#!/usr/bin/env python3
"""Stand-in for the update server (not the real one): answers every GET with the newest version
of the product, read from a text file the tester edits (default: latest_version.txt beside this
script). Listens on 127.0.0.1 only.
Usage: python3 stubs/vupserver.py [port] [version-file]"""
import http.server, os, sys

PORT = int(sys.argv[1]) if len(sys.argv) > 1 else 8765
VERSION_FILE = sys.argv[2] if len(sys.argv) > 2 else os.path.join(os.path.dirname(os.path.abspath(__file__)), "latest_version.txt")

class Handler(http.server.BaseHTTPRequestHandler):
    def do_GET(self):
        with open(VERSION_FILE, "rb") as f:
            body = f.read().strip()
        self.send_response(200)
        self.send_header("Content-Type", "text/plain")
        self.send_header("Content-Length", str(len(body)))
        self.end_headers()
        self.wfile.write(body)

http.server.HTTPServer(("127.0.0.1", PORT), Handler).serve_forever()
