-- Schema of catalog MIVETRO-LINE-AUTO (SQL Server). The SQL Server stand-in (stubs/SqlServer) creates the catalog
-- from this script the first time it is opened.

-- No table of this catalog is read or written by the program yet.
