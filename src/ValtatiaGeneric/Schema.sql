-- The database of the business layer (PostgreSQL): one table per business component, then one
-- view per data provider. Identifiers are quoted so that they keep the names of the data sets.
-- Load into an empty database: psql -v ON_ERROR_STOP=1 -f Schema.sql

-- Data providers
