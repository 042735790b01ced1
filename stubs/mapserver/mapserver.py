#!/usr/bin/env python3
"""Stand-in for the author's map download server (which can't be had here).

A small static file server on 127.0.0.1 that serves the sample map package in package/:
the plain files as they are, and Data.zip and ailists.zip, built at start from the folders
package/Data and package/ailists (folder entries before their files, as zip tools write them).
Usage: python3 mapserver.py [port]   (default 8089, the port in My Project/Resources.resx)
"""
import functools
import http.server
import os
import shutil
import sys
import tempfile
import zipfile

PACKAGE = os.path.join(os.path.dirname(os.path.abspath(__file__)), "package")


def build_zip(folder, target):
    with zipfile.ZipFile(target, "w", zipfile.ZIP_DEFLATED) as zf:
        for root, dirs, files in os.walk(folder):
            dirs.sort()
            for name in dirs + sorted(files):
                full = os.path.join(root, name)
                zf.write(full, os.path.relpath(full, folder))


class Handler(http.server.SimpleHTTPRequestHandler):
    # The licence text is UTF-8; the charset lets WebClient.DownloadString decode it right.
    extensions_map = {**http.server.SimpleHTTPRequestHandler.extensions_map, ".txt": "text/plain; charset=utf-8"}


def main():
    port = int(sys.argv[1]) if len(sys.argv) > 1 else 8089
    served = tempfile.mkdtemp(prefix="mapserver-")
    for name in os.listdir(PACKAGE):
        full = os.path.join(PACKAGE, name)
        if os.path.isdir(full):
            build_zip(full, os.path.join(served, name + ".zip"))
        else:
            shutil.copy(full, served)
    handler = functools.partial(Handler, directory=served)
    server = http.server.ThreadingHTTPServer(("127.0.0.1", port), handler)
    print("mapserver: serving %s on http://127.0.0.1:%d/" % (", ".join(sorted(os.listdir(served))), port), flush=True)
    try:
        server.serve_forever()
    finally:
        shutil.rmtree(served, ignore_errors=True)


if __name__ == "__main__":
    main()
