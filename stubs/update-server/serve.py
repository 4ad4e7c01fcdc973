# Stand-in for LimeEdit's update and web servers (www.htmleditor.example, www.html-editor.example,
# www.updates.example and any page the website import asks for): serves the files of this folder by
# name on 127.0.0.1, whatever host a request names. Set it as http_proxy; a proxy request's path is
# the absolute URI (http://host/update.php), of which only the path counts.
# Usage: python3 serve.py [port]   (default 8808)
import os, sys, urllib.parse
from functools import partial
from http.server import SimpleHTTPRequestHandler, ThreadingHTTPServer

class Handler(SimpleHTTPRequestHandler):
    def translate_path(self, path):
        return super().translate_path(urllib.parse.urlsplit(path).path)

port = int(sys.argv[1]) if len(sys.argv) > 1 else 8808
handler = partial(Handler, directory=os.path.dirname(os.path.abspath(__file__)))
ThreadingHTTPServer(("127.0.0.1", port), handler).serve_forever()
