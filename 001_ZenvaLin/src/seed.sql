-- Seed of a new ZenvaLin database (SQLite): the company record (DOSSIER, dos_code 1) that the main window loads after
-- the login. The program creates every other table and the other DOSSIER columns itself at first use (XPO SchemaOnly),
-- and MajAdmin creates the AdminRALNONO profile and user.
CREATE TABLE IF NOT EXISTS "DOSSIER" ("dos_code" INTEGER NOT NULL PRIMARY KEY, "OptimisticLockField" INTEGER);
INSERT OR IGNORE INTO "DOSSIER" ("dos_code", "OptimisticLockField") VALUES (1, 0);
