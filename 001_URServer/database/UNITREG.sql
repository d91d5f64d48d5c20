-- UNITREG: the project's own database (schema and seed rows), in T-SQL.
-- Built by the SQL Server stand-in (stubs/SqlServer) into its SQLite file when that is missing; keep to the
-- T-SQL subset the stand-in understands (README, "SQL Server stand-in"). Batches are separated by GO lines.
-- Each dataset adds its own section, headed "-- ==== <dataset name> ====", with its tables, views,
-- procedures and seed rows.

-- ==== (datasets add their sections below) ====
