#!/usr/bin/env python3
# Stand-in for the maker's update server: serves stubs/update (APC.xml and the download file) over
# HTTPS on localhost:8443. Its certificate for localhost is made with openssl when missing and
# added to Mono's trust store with cert-sync, as a real server's certificate chains to a trusted root.
import functools, http.server, os, ssl, subprocess

here = os.path.dirname(os.path.abspath(__file__))
pem = os.path.join(here, 'update_server.pem')
if not os.path.exists(pem):
    subprocess.run(['openssl', 'req', '-x509', '-newkey', 'rsa:2048', '-nodes', '-days', '365',
                    '-subj', '/CN=localhost', '-addext', 'subjectAltName=DNS:localhost',
                    '-keyout', pem, '-out', pem], check=True, capture_output=True)
# cert-sync writes a new certificate under the same file name as an older one for localhost and then
# removes the older one, file and all, so a second pass is needed to add it back.
for k in range(2):
    subprocess.run(['cert-sync', '--user', pem], check=True, capture_output=True)
handler = functools.partial(http.server.SimpleHTTPRequestHandler, directory=os.path.join(here, 'update'))
server = http.server.ThreadingHTTPServer(('127.0.0.1', 8443), handler)
context = ssl.SSLContext(ssl.PROTOCOL_TLS_SERVER)
context.load_cert_chain(pem)
server.socket = context.wrap_socket(server.socket, server_side=True)
print('serving', handler.keywords['directory'], 'on https://localhost:8443/', flush=True)
server.serve_forever()
