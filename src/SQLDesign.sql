-- The catalogue's schema in SQLite's SQL: only what the program reads.
CREATE TABLE SQLDesignSource (Cat TEXT, [Table] TEXT, Column TEXT, DataType TEXT, DataLength INTEGER, LinkedTo TEXT, Sequence INTEGER, PrintIt BOOLEAN, Version TEXT);
CREATE TABLE Views (View TEXT, Column TEXT, DataType TEXT, DataLength INTEGER, Sequence INTEGER);
CREATE VIEW ReportQuery AS SELECT [Table], Column, DataType, DataLength FROM SQLDesignSource WHERE PrintIt = TRUE ORDER BY [Table], Sequence;
