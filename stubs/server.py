"""Stand-in for the vendor's web servers (see README): the account server (chkuserSQL.php, chkputfilenameSQL.php,
chksms_sent.php) and the connection-data page (chkaSQL.php), on 127.0.0.1, reached by the program as its HTTP proxy,
so a request arrives as "GET http://host/page.php?query" for either host. Accounts, photos and alerts live in SQLite.

Billing stand-in: an account is "not activated or expired" until it is marked paid, and only a test's own call does
that, in the accounts table; nothing here creates or pays an account. The SMS gateway is not rebuilt: an alert is kept.
Answers are one value a line, in the order the program reads them."""
import datetime
import os
import sqlite3
import threading
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer
from urllib.parse import parse_qs, urlsplit

SCHEMA = """
CREATE TABLE IF NOT EXISTS accounts (username TEXT PRIMARY KEY, password TEXT NOT NULL,
    paid INTEGER NOT NULL DEFAULT 0, allowance INTEGER NOT NULL DEFAULT 0, used INTEGER NOT NULL DEFAULT 0);
CREATE TABLE IF NOT EXISTS photos (username TEXT NOT NULL, namestamp TEXT NOT NULL, filesize INTEGER NOT NULL,
    recorded TEXT NOT NULL);
CREATE TABLE IF NOT EXISTS alerts (username TEXT NOT NULL, phone TEXT NOT NULL, sent TEXT NOT NULL,
    month TEXT NOT NULL);
"""
SMS_LIMIT = 10
# The places of the page that the program reads for the FTP host, user and password, in its order.
HOST_PLACES = [7565, 1973, 1906, 12833, 12530, 1223, 1213, 1217, 9824, 12075, 9180, 10928, 11078, 11063, 6034,
               1062, 5085, 5115, 5137, 5153, 5161, 5158, 12833, 8767, 8768, 12833, 5115, 2095]
USER_PLACES = [11007, 1132, 2390, 2290, 12258, 12262, 11931, 9831]
PASSWORD_PLACES = [8818, 9827, 8018, 8039, 7761, 7765, 2095]
lock = threading.Lock()


def connection_page(host, user, password):
    page = [chr(ord("a") + (i * 7) % 26) for i in range(13000)]
    for places, value in ((HOST_PLACES, host), (USER_PLACES, user), (PASSWORD_PLACES, password)):
        if len(places) != len(value):
            raise ValueError("%r does not fit the page's %d places" % (value, len(places)))
        for place, char in zip(places, value):
            page[place] = char
    for places, value in ((HOST_PLACES, host), (USER_PLACES, user), (PASSWORD_PLACES, password)):
        if "".join(page[p] for p in places) != value:
            raise ValueError("%r does not fit the places that the page shares" % value)
    return "".join(page)


def account(db, username, password):
    """(state, login) as chkuserSQL.php answers them: login 1 accepted, 2 wrong password, 3 unknown login."""
    row = db.execute("SELECT password, paid, allowance, used FROM accounts WHERE username = ?",
                     (username,)).fetchone()
    if row is None:
        return 1, 3, row
    return (1 if row[1] else 0), (1 if row[0] == password else 2), row


def check_user(db, q):
    state, login, row = account(db, q("fusername"), q("fpassword"))
    return [state, login] + ([row[2], row[3]] if login == 1 else [])


def put_filename(db, q):
    state, login, row = account(db, q("fusername"), q("fpassword"))
    if login != 1 or not state:
        return [0, 0, row[2] if login == 1 else 0, row[3] if login == 1 else 0, 0]
    size = int(q("filesize") or 0)
    db.execute("INSERT INTO photos (username, namestamp, filesize, recorded) VALUES (?, ?, ?, ?)",
               (q("fusername"), q("namestamp"), size, datetime.datetime.now().isoformat()))
    updated = db.execute("UPDATE accounts SET used = used + ? WHERE username = ?", (size, q("fusername"))).rowcount
    allowance, used = db.execute("SELECT allowance, used FROM accounts WHERE username = ?",
                                 (q("fusername"),)).fetchone()
    return [1, 1 if updated else 0, allowance, used, 1]


def sms_sent(db, q):
    month = datetime.date.today().strftime("%Y-%m")
    sent = db.execute("SELECT COUNT(*) FROM alerts WHERE username = ? AND month = ?",
                      (q("fusername"), month)).fetchone()[0]
    if sent >= SMS_LIMIT:
        return [0]
    db.execute("INSERT INTO alerts (username, phone, sent, month) VALUES (?, ?, ?, ?)",
               (q("fusername"), q("email"), q("t"), month))
    return [sent + 1]


PAGES = {"chkuserSQL.php": check_user, "chkputfilenameSQL.php": put_filename, "chksms_sent.php": sms_sent}


class Handler(BaseHTTPRequestHandler):
    def do_GET(self):
        url = urlsplit(self.path)
        name = url.path.rsplit("/", 1)[-1]
        query = parse_qs(url.query, keep_blank_values=True)
        if name == "chkaSQL.php":
            body = self.server.page
        elif name in PAGES:
            with lock, sqlite3.connect(self.server.db) as db:
                body = "".join("%s\r\n" % v for v in PAGES[name](db, lambda k: query.get(k, [""])[0]))
        else:
            self.send_error(404)
            return
        data = body.encode("ascii")
        self.send_response(200)
        self.send_header("Content-Type", "text/html")
        self.send_header("Content-Length", str(len(data)))
        self.end_headers()
        self.wfile.write(data)


def main():
    server = ThreadingHTTPServer(("127.0.0.1", int(os.environ["STUB_HTTP_PORT"])), Handler)
    server.db = os.environ["STUB_DB"]
    server.page = connection_page(os.environ["STUB_FTP_HOST"], os.environ["STUB_FTP_USER"],
                                  os.environ["STUB_FTP_PASSWORD"])
    with sqlite3.connect(server.db) as db:
        db.executescript(SCHEMA)
    server.serve_forever()


if __name__ == "__main__":
    main()
