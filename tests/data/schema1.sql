-- Test schema: two tables, a view and PL/SQL source.
CREATE TABLE emp (id integer NOT NULL, name varchar(40));
CREATE TABLE dept (id integer NOT NULL, title text);
CREATE VIEW emp_v AS SELECT id, name FROM emp;
INSERT INTO user_source VALUES
  ('GET_NAME', 'FUNCTION', 1, 'FUNCTION get_name(p_id NUMBER) RETURN VARCHAR2 IS'),
  ('GET_NAME', 'FUNCTION', 2, 'BEGIN RETURN ''A''; END;'),
  ('EMP_PKG', 'PACKAGE', 1, 'PACKAGE emp_pkg IS PROCEDURE hire; END;'),
  ('EMP_PKG', 'PACKAGE BODY', 2, 'END;'),
  ('EMP_PKG', 'PACKAGE BODY', 1, 'PACKAGE BODY emp_pkg IS PROCEDURE hire IS BEGIN NULL; END;');
