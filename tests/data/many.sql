-- Test schema with enough functions that an export takes a while, for cancelling it.
INSERT INTO user_source SELECT 'F' || lpad(n::text, 5, '0'), 'FUNCTION', 1, 'FUNCTION f' || n || ' RETURN NUMBER IS BEGIN RETURN 1; END;'
  FROM generate_series(1, 20000) AS n;
