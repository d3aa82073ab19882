-- The data that the program reads: Oracle's classic SCOTT.EMP demo table, for PostgreSQL.
-- Run as the postgres superuser in the database that the net service name names
-- (localhost/postgres: the database postgres); it can be run again.
DO $$
BEGIN
	IF NOT EXISTS (SELECT FROM pg_roles WHERE rolname = 'scott') THEN
		CREATE ROLE scott LOGIN PASSWORD 'tiger';
	END IF;
END
$$;
CREATE SCHEMA IF NOT EXISTS scott AUTHORIZATION scott;
DROP TABLE IF EXISTS scott.emp;
-- numeric without a scale, as Oracle's NUMBER: SAL 2450 reads back as 2450, not 2450.00.
CREATE TABLE scott.emp (
	empno numeric(4) PRIMARY KEY,
	ename varchar(10),
	job varchar(9),
	mgr numeric(4),
	hiredate date,
	sal numeric,
	comm numeric,
	deptno numeric(2)
);
ALTER TABLE scott.emp OWNER TO scott;
INSERT INTO scott.emp VALUES
	(7369, 'SMITH', 'CLERK', 7902, '1980-12-17', 800, NULL, 20),
	(7499, 'ALLEN', 'SALESMAN', 7698, '1981-02-20', 1600, 300, 30),
	(7521, 'WARD', 'SALESMAN', 7698, '1981-02-22', 1250, 500, 30),
	(7566, 'JONES', 'MANAGER', 7839, '1981-04-02', 2975, NULL, 20),
	(7654, 'MARTIN', 'SALESMAN', 7698, '1981-09-28', 1250, 1400, 30),
	(7698, 'BLAKE', 'MANAGER', 7839, '1981-05-01', 2850, NULL, 30),
	(7782, 'CLARK', 'MANAGER', 7839, '1981-06-09', 2450, NULL, 10),
	(7788, 'SCOTT', 'ANALYST', 7566, '1987-04-19', 3000, NULL, 20),
	(7839, 'KING', 'PRESIDENT', NULL, '1981-11-17', 5000, NULL, 10),
	(7844, 'TURNER', 'SALESMAN', 7698, '1981-09-08', 1500, 0, 30),
	(7876, 'ADAMS', 'CLERK', 7788, '1987-05-23', 1100, NULL, 20),
	(7900, 'JAMES', 'CLERK', 7698, '1981-12-03', 950, NULL, 30),
	(7902, 'FORD', 'ANALYST', 7566, '1981-12-03', 3000, NULL, 20),
	(7934, 'MILLER', 'CLERK', 7782, '1982-01-23', 1300, NULL, 10);
