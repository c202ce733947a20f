#!/usr/bin/env python3
"""Forwards 127.0.0.1:3306 to MariaDB on 127.0.0.1:3307 (or the same ports of another address) for the
MySQL client library the program uses (MySql.Data 6.9.12). That library reads `SHOW COLLATION` when
it connects to learn the charset of each collation id; it fails on the rows that MariaDB 10.10+
lists with a NULL Id (the uca1400 collations), and it can't map MariaDB's charset name "utf8mb3"
(system tables, SHOW WARNINGS) to an encoding. This proxy asks for the same list without those rows
and with "utf8mb3" named "utf8", as older servers named it. Every other byte passes unchanged.
Usage: python3 db/mysql-proxy.py [listen_port] [server_port] [address]"""
import asyncio, sys

LISTEN, SERVER = (int(a) for a in (sys.argv[1:3] + ["3306", "3307"][len(sys.argv[1:3]):]))
HOST = sys.argv[3] if len(sys.argv) > 3 else "127.0.0.1"
QUERY = b"\x03SHOW COLLATION"
NEW = (b"\x03SELECT COLLATION_NAME AS Collation, REPLACE(CHARACTER_SET_NAME, 'utf8mb3', 'utf8') AS Charset,"
       b" ID AS Id, IS_DEFAULT AS `Default`, IS_COMPILED AS Compiled, SORTLEN AS Sortlen"
       b" FROM information_schema.COLLATIONS WHERE ID IS NOT NULL")


async def client_to_server(reader, writer):
    buf = b""
    while data := await reader.read(65536):
        buf += data
        out = b""
        while len(buf) >= 4:
            size = int.from_bytes(buf[:3], "little")
            if len(buf) < 4 + size:
                break
            payload = buf[4:4 + size]
            if payload == QUERY:
                payload = NEW
            out += len(payload).to_bytes(3, "little") + buf[3:4] + payload
            buf = buf[4 + size:]
        writer.write(out)
        await writer.drain()
    writer.close()


async def server_to_client(reader, writer):
    while data := await reader.read(65536):
        writer.write(data)
        await writer.drain()
    writer.close()


async def handle(creader, cwriter):
    try:
        sreader, swriter = await asyncio.open_connection(HOST, SERVER)
    except OSError:
        cwriter.close()
        return
    await asyncio.gather(client_to_server(creader, swriter), server_to_client(sreader, cwriter),
                         return_exceptions=True)


async def main():
    server = await asyncio.start_server(handle, HOST, LISTEN)
    async with server:
        await server.serve_forever()

asyncio.run(main())
