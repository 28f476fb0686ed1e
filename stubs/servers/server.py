"""Stand-in for the servers CallSearch downloads from: data.fcc.gov (l_amat.zip, l_gmrs.zip),
apc-cap.ic.gc.ca (amateur.zip) and www.updates.example (callsearch.version). Serves on
127.0.0.1, over http (port 80) and https (port 443), archives built at start from the sample
record files beside this script.

usage: server.py CERT KEY VERSION_FILE [HTTP_PORT HTTPS_PORT]
The published version is read from VERSION_FILE at each request, so it can be changed for a try.
"""
import io, os, ssl, sys, threading, zipfile
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer

HERE = os.path.dirname(os.path.abspath(__file__))


def archive(folder, names, counts=False):
    buf = io.BytesIO()
    with zipfile.ZipFile(buf, "w", zipfile.ZIP_DEFLATED) as z:
        lines = []
        for name in names:
            data = open(os.path.join(HERE, folder, name), "rb").read()
            z.writestr(name, data)
            lines.append("%s %d" % (name, data.count(b"\n")))
        if counts:
            z.writestr("counts", "\r\n".join(lines) + "\r\n")
    return buf.getvalue()


FILES = {
    "/download/pub/uls/complete/l_amat.zip": archive("uls/amat", ["AM.dat", "EN.dat", "HD.dat", "HS.dat"], True),
    "/download/pub/uls/complete/l_gmrs.zip": archive("uls/gmrs", ["EN.dat", "HD.dat", "HS.dat"], True),
    "/datafiles/amateur.zip": archive("ised", ["amateur.txt"]),
}


class Handler(BaseHTTPRequestHandler):
    def do_GET(self):
        path = self.path.split("?")[0]
        body = open(sys.argv[3], "rb").read() if path == "/files/callsearch.version" else FILES.get(path)
        if body is None:
            self.send_error(404)
            return
        self.send_response(200)
        self.send_header("Content-Type", "application/octet-stream")
        self.send_header("Content-Length", str(len(body)))
        self.end_headers()
        self.wfile.write(body)

    def log_message(self, *args):
        pass


def main():
    cert, key = sys.argv[1], sys.argv[2]
    http_port, https_port = (int(p) for p in (sys.argv[4:6] or (80, 443)))
    plain = ThreadingHTTPServer(("127.0.0.1", http_port), Handler)
    secure = ThreadingHTTPServer(("127.0.0.1", https_port), Handler)
    ctx = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
    ctx.load_cert_chain(cert, key)
    secure.socket = ctx.wrap_socket(secure.socket, server_side=True)
    threading.Thread(target=plain.serve_forever, daemon=True).start()
    secure.serve_forever()


if __name__ == "__main__":
    main()
