-- Command database (multistream.accdb): the program opens it and runs no query on it, so it holds
-- no tables; the pragma makes sqlite3 write a valid database file.
PRAGMA user_version=1;
