-- Prints the CREATE TABLE statements of the database file @db of SADATADEF.Mdb, with the column
-- types that CreateDB.vb gives them. The build pipes them into sqlite3 to make the ASUPPORT copies.
SELECT 'CREATE TABLE [' || t.tname || '] (' ||
       (SELECT group_concat('[' || f.fname || '] ' ||
                CASE upper(f.dtype) WHEN 'TEXT' THEN 'TEXT(' || f.dsize || ') COLLATE NOCASE'
                                    WHEN 'DATETIME' THEN 'DATETIME' WHEN 'BOOLEAN' THEN 'YESNO' ELSE 'NUMBER' END ||
                CASE WHEN f.keyfield THEN ' PRIMARY KEY' ELSE '' END, ',')
          FROM (SELECT * FROM field1 WHERE tid = t.tid ORDER BY srno) f) || ');'
  FROM table1 t JOIN db d ON d.dbid = t.dbid
 WHERE d.dbname = @db;
