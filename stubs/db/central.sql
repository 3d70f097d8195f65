-- Stands in for the central form server (database certification, reached through ServerConnectMariaDB with the
-- config's Central* settings): the form templates, their cell maps, the attribute dictionary and its pick-lists
-- that hospitals download. Its four tables take the same DDL as the hospital copies: stubs/db/setup.sh runs this
-- file followed by the statements of certificateform, certificateformattr, certificateattr and
-- certificateattrsitem from src/Tables.sql. The templates themselves are made with the program's form editor.
CREATE DATABASE IF NOT EXISTS certification CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
USE certification;
