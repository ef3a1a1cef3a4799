# Stand-in for the vendor's download server (www.updates.example): serves stubs/www over HTTPS on
# 127.0.0.1:443 with the certificate that run.sh makes.
import functools
import http.server
import os
import ssl

HERE = os.path.dirname(os.path.abspath(__file__))

ctx = ssl.create_default_context(ssl.Purpose.CLIENT_AUTH)
ctx.load_cert_chain(os.path.join(HERE, "vendor.crt"), os.path.join(HERE, "vendor.key"))
# Mono's own TLS code offers only old protocol versions and ciphers.
ctx.set_ciphers("DEFAULT:@SECLEVEL=0")
ctx.minimum_version = ssl.TLSVersion.TLSv1
handler = functools.partial(http.server.SimpleHTTPRequestHandler, directory=os.path.join(HERE, "www"))
server = http.server.ThreadingHTTPServer(("127.0.0.1", 443), handler)
server.socket = ctx.wrap_socket(server.socket, server_side=True)
print("listening on 127.0.0.1:443", flush=True)
server.serve_forever()
