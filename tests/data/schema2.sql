-- Test schema: a second copy of schema1 that differs in one function and one table.
CREATE TABLE emp (id integer NOT NULL, name varchar(40), salary numeric);
CREATE TABLE dept (id integer NOT NULL, title text);
CREATE VIEW emp_v AS SELECT id, name FROM emp;
INSERT INTO user_source VALUES
  ('GET_NAME', 'FUNCTION', 1, 'FUNCTION get_name(p_id NUMBER) RETURN VARCHAR2 IS'),
  ('GET_NAME', 'FUNCTION', 2, 'BEGIN RETURN ''B''; END;'),
  ('EMP_PKG', 'PACKAGE', 1, 'PACKAGE emp_pkg IS PROCEDURE hire; END;'),
  ('EMP_PKG', 'PACKAGE BODY', 1, 'PACKAGE BODY emp_pkg IS PROCEDURE hire IS BEGIN NULL; END;'),
  ('EMP_PKG', 'PACKAGE BODY', 2, 'END;');
