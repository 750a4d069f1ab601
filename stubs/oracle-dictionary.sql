-- Stand-in for the parts of an Oracle schema's data dictionary that OracleExport reads, for a
-- PostgreSQL database that stands in for the schema: USER_SOURCE, USER_OBJECTS and
-- DBMS_METADATA.GET_DDL. REGEXP_LIKE is PostgreSQL's own (15 and later).

-- Lines of the PL/SQL objects (FUNCTION, PACKAGE, PACKAGE BODY, PROCEDURE, TRIGGER, TYPE, TYPE BODY).
CREATE TABLE user_source (name text NOT NULL, type text NOT NULL, line integer NOT NULL, text text NOT NULL,
                          PRIMARY KEY (name, type, line));

-- The PL/SQL objects, and the database's own tables and views, with names in upper case. The names
-- keep the default collation, so GET_DDL's lookup of USER_SOURCE by name uses its key.
CREATE VIEW user_objects (object_name, object_type) AS
  SELECT DISTINCT name, type FROM user_source
  UNION ALL
  SELECT upper(table_name) COLLATE "default", CASE table_type WHEN 'VIEW' THEN 'VIEW' ELSE 'TABLE' END
    FROM information_schema.tables
   WHERE table_schema = 'public' AND table_name NOT IN ('user_source', 'user_objects');

CREATE SCHEMA dbms_metadata;

-- The DDL of an object: object_type as GET_DDL takes it (PACKAGE_BODY), name as USER_OBJECTS lists it.
-- A table's columns carry the size or precision that the database declares.
CREATE FUNCTION dbms_metadata.get_ddl(object_type text, name text) RETURNS text
LANGUAGE sql STABLE AS $$
  SELECT CASE $1
    WHEN 'TABLE' THEN
      (SELECT 'CREATE TABLE ' || upper(c.table_name) || ' (' || chr(10)
              || string_agg('  ' || upper(c.column_name) || ' ' || upper(c.data_type)
                            || CASE WHEN c.character_maximum_length IS NOT NULL THEN '(' || c.character_maximum_length || ')'
                                    WHEN c.data_type = 'numeric' AND c.numeric_precision IS NOT NULL
                                    THEN '(' || c.numeric_precision || ',' || c.numeric_scale || ')' ELSE '' END
                            || CASE c.is_nullable WHEN 'NO' THEN ' NOT NULL' ELSE '' END,
                            ',' || chr(10) ORDER BY c.ordinal_position)
              || chr(10) || ');'
         FROM information_schema.columns c
        WHERE c.table_schema = 'public' AND upper(c.table_name) = $2
        GROUP BY c.table_name)
    WHEN 'VIEW' THEN
      (SELECT 'CREATE VIEW ' || upper(v.table_name) || ' AS' || chr(10) || v.view_definition
         FROM information_schema.views v
        WHERE v.table_schema = 'public' AND upper(v.table_name) = $2)
    ELSE
      (SELECT string_agg(s.text, chr(10) ORDER BY s.line)
         FROM user_source s
        WHERE s.name = $2 AND s.type = replace($1, '_', ' '))
  END
$$;
