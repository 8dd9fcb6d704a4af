-- Seed of a new ZenvaLin database (SQLite): the company record (DOSSIER, dos_code 1) that the main window loads after
-- the login, with the title by which the load plan (XCharge) finds it. The program creates every other
-- table and the other DOSSIER columns itself at first use (XPO SchemaOnly), and MajAdmin creates the AdminRALNONO
-- profile and user.
CREATE TABLE IF NOT EXISTS "DOSSIER" ("dos_code" INTEGER NOT NULL PRIMARY KEY, "dos_titre" NVARCHAR(100) COLLATE NOCASE, "OptimisticLockField" INTEGER);
INSERT OR IGNORE INTO "DOSSIER" ("dos_code", "dos_titre", "OptimisticLockField") VALUES (1, 'Dossier 1', 0);
