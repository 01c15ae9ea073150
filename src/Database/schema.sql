-- Tables and columns that the program's own SQL names, as T-SQL. The SQL Server replacement
-- (stubs/SqlServer) loads this file when it starts; a table that exists already keeps its rows.

-- DBClass: GetSqlDateTime reads the newest ComputerDateTime.
CREATE TABLE Tbl_WorkRecord (
    ComputerDateTime datetime NULL DEFAULT (getdate())
);

-- DBClass: LockRequest/LockFree. One row per held keyword (LockKey) under the request's key
-- (LockUserKey); rows older than cLockTimeoutSeconds + 1 seconds are purged by UnLockTimeoutLocks.
CREATE TABLE Tbl_ConcurrentControl (
    LockKey nvarchar(400) NOT NULL PRIMARY KEY,
    LockUserKey nvarchar(100) NOT NULL,
    LockTime datetime NOT NULL DEFAULT (getdate()),
    cLockTimeoutSeconds int NOT NULL DEFAULT (6)
);

-- Login form (Frm_0_대리점암호입력): accounts that used this server.
CREATE TABLE 계정이력_르재 (
    user_id nvarchar(50) NOT NULL
);
