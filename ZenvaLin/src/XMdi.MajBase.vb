' Brings the connected SQL Server database up to the schema and reference data the application
' expects by sending a fixed sequence of T-SQL batches through the form's UnitOfWork1. Each schema
' batch is first checked against the catalog views (sys.columns, INFORMATION_SCHEMA.TABLES or
' .VIEWS) or a row count. As a result, columns and tables are added only when absent and seed rows
' go only into empty tables, while column type changes repeat on each call and the two views are
' dropped and rebuilt each time. The order is fixed: the week-type table is created and seeded
' before the week-parameter table that references it, and the component-total view is rebuilt
' before the recipe view that selects from it.
Imports DevExpress.Xpo
Imports LumisCore.Core

Partial Public Class XMdi
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Maj base"
	''' <summary>
	''' Runs all steps in sequence with no error handling of its own, so an exception from any batch
	''' propagates to the caller and the later steps are skipped. Because each step checks before
	''' acting, calling it again after a failure continues the work without adding columns, tables
	''' or seed rows twice.
	''' </summary>
	Public Sub MajBase()

        ' Turns NULL component levels into 0 so every row holds a number; rows already set are
        ' untouched, so a rerun only affects rows written with NULL since the previous run.
        UnitOfWork1.ExecuteNonQuery("UPDATE DOCLIGNE SET dol_niveaucomposant = 0 where dol_niveaucomposant is null")
        ' Same for the parent-line link. The recipe view rebuilt at the end joins child lines on
        ' this column, and a line holding 0 joins only a parent whose dol_code is 0.
        UnitOfWork1.ExecuteNonQuery("UPDATE DOCLIGNE SET dol_codeligne_compose = 0 where dol_codeligne_compose is null")

        ' Runs whenever the column exists, not only when its definition differs, so it reapplies
        ' nvarchar(255) NOT NULL on each call. SQL Server rejects the change, and MajBase stops
        ' here, if any row holds NULL in that column or a value longer than 255 characters.
        UnitOfWork1.ExecuteNonQuery("IF  exists(select * from sys.columns 
			where Name = 'dol_designation' and Object_ID = Object_ID('HISTO_COMMANDE_LIGNE'))
	            BEGIN
			            ALTER TABLE [HISTO_COMMANDE_LIGNE]
				            ALTER COLUMN [dol_designation] nvarchar(255) NOT NULL
                END
            ")



         ' Adds the nullable fic_code column only when sys.columns has no such column on
         ' PARAM_GRILLE, so existing rows get NULL and a rerun does nothing. The print only emits
         ' an informational message and does not affect the result.
         UnitOfWork1.ExecuteNonQuery("If not exists(select * from sys.columns
        where Name = 'fic_code' and Object_ID = Object_ID('PARAM_GRILLE'))
	    BEGIN
		    print('PARAM_GRILLE')
			    ALTER TABLE PARAM_GRILLE
			    ADD fic_code int

	    END
        ")


        ' Same check and effect for EDITION: fic_code is added once as a nullable int and left
        ' alone afterwards.
        UnitOfWork1.ExecuteNonQuery("If not exists(select * from sys.columns 
        where Name = 'fic_code' and Object_ID = Object_ID('EDITION'))
	    BEGIN
		print('EDITION')
			ALTER TABLE EDITION
			ADD fic_code int

	    end
        ")


        ' Creates SEMAINE_TYPE only when it is absent from the dbo schema. ts_code is an IDENTITY
        ' starting at 1 with step 1, which the SEMAINE_PARAM seed further down relies on.
        UnitOfWork1.ExecuteNonQuery("IF ( NOT EXISTS (SELECT * 
                 FROM INFORMATION_SCHEMA.TABLES 
                 WHERE TABLE_SCHEMA = 'dbo' 
                 AND  TABLE_NAME = 'SEMAINE_TYPE'))
                    BEGIN
                        CREATE TABLE [dbo].[SEMAINE_TYPE](
		                    [ts_code] [int] IDENTITY(1,1) NOT NULL,
		                    [ts_libelle] [nvarchar](50) NULL,
		                    [OptimisticLockField] [int] NULL,
		                    [ts_codeScavo] [nvarchar](100) NULL,
	                     CONSTRAINT [PK_SEMAINE_TYPE] PRIMARY KEY CLUSTERED 
	                    (
		                    [ts_code] ASC
	                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
	                    ) ON [PRIMARY]
                    END")
        ' Seeds only when the table is completely empty, so a table holding even one row is left
        ' as is and rows are never added twice. On a newly created table the eight inserts receive
        ' ts_code 1 to 8 in insert order. Their ts_codeScavo strings run from N'0' to N'7', one
        ' less than the matching ts_code.
        UnitOfWork1.ExecuteNonQuery("DECLARE @count int
                                    SET @count = (SELECT count(*) FROM SEMAINE_TYPE)
                                    IF @count = 0
	                                    BEGIN
		                                    INSERT [dbo].[SEMAINE_TYPE] ( [ts_libelle], [OptimisticLockField], [ts_codeScavo]) VALUES ( N'Semaine normale', 1, N'0')
		                                    INSERT [dbo].[SEMAINE_TYPE] ( [ts_libelle], [OptimisticLockField], [ts_codeScavo]) VALUES ( N'Semaine avec dimanche férié', 1, N'1')
		                                    INSERT [dbo].[SEMAINE_TYPE] ( [ts_libelle], [OptimisticLockField], [ts_codeScavo]) VALUES ( N'Semaine avec lundi férié', 2, N'2')
		                                    INSERT [dbo].[SEMAINE_TYPE] ( [ts_libelle], [OptimisticLockField], [ts_codeScavo]) VALUES ( N'Semaine avec mardi férié', 1, N'3')
		                                    INSERT [dbo].[SEMAINE_TYPE] ( [ts_libelle], [OptimisticLockField], [ts_codeScavo]) VALUES ( N'Semaine avec mercredi férié', 1, N'4')
		                                    INSERT [dbo].[SEMAINE_TYPE] ( [ts_libelle], [OptimisticLockField], [ts_codeScavo]) VALUES ( N'Semaine avec jeudi férié', 1, N'5')
		                                    INSERT [dbo].[SEMAINE_TYPE] ( [ts_libelle], [OptimisticLockField], [ts_codeScavo]) VALUES ( N'Semaine avec vendredi férié', 1, N'6')
		                                    INSERT [dbo].[SEMAINE_TYPE] ( [ts_libelle], [OptimisticLockField], [ts_codeScavo]) VALUES ( N'Semaine avec samedi férié', 1, N'7')
	                                    END")
        ' Must run after SEMAINE_TYPE exists, since the foreign key references it. The key is
        ' added WITH NOCHECK, which skips validating existing rows, and there are none in a
        ' just-created table. The following CHECK CONSTRAINT then enables the key, so later
        ' inserts must name an existing ts_code. NOT FOR REPLICATION exempts replication agents
        ' from the check.
        UnitOfWork1.ExecuteNonQuery("IF ( NOT EXISTS (SELECT * 
                                         FROM INFORMATION_SCHEMA.TABLES 
                                         WHERE TABLE_SCHEMA = 'dbo' 
                                         AND  TABLE_NAME = 'SEMAINE_PARAM'))
                                    BEGIN
	                                      CREATE TABLE [dbo].[SEMAINE_PARAM](
		                                    [sp_code] [int] IDENTITY(1,1) NOT NULL,
		                                    [ts_code] [int] NULL,
		                                    [numJour] [int] NULL,
		                                    [libJour] [nvarchar](50) NULL,
		                                    [heureFinCde] [datetime] NULL,
		                                    [numJourCde] [int] NULL,
		                                    [libJourCde] [nvarchar](50) NULL,
		                                    [delaiJourLiv] [int] NULL,
		                                    [OptimisticLockField] [int] NULL,
	                                     CONSTRAINT [PK_SEMAINE_PARAM] PRIMARY KEY CLUSTERED 
	                                    (
		                                    [sp_code] ASC
	                                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
	                                    ) ON [PRIMARY]

		                                    ALTER TABLE [dbo].[SEMAINE_PARAM]  WITH NOCHECK ADD  CONSTRAINT [FK_SEMAINE_PARAM_ts_code] FOREIGN KEY([ts_code])
		                                    REFERENCES [dbo].[SEMAINE_TYPE] ([ts_code])
		                                    NOT FOR REPLICATION 
	
		                                    ALTER TABLE [dbo].[SEMAINE_PARAM] CHECK CONSTRAINT [FK_SEMAINE_PARAM_ts_code]
		
                                    END")
        ' Seeds 42 rows only when SEMAINE_PARAM is empty, using literal ts_code values 1 to 8, so
        ' they point at the intended week types only if SEMAINE_TYPE received those identities.
        ' Types 1 and 2 get days 1 to 6. Each type from 3 to 8 omits the day numbered ts_code
        ' minus 2, the day its label names; for example, type 3 has no Lundi row. In every row,
        ' numJourCde equals numJour plus delaiJourLiv, with 0 wrapping to 7: Mercredi gives 3 +
        ' (-2) = 1 Lundi, and Lundi gives 1 + (-1) = 0, which becomes 7 Dimanche.
        UnitOfWork1.ExecuteNonQuery("DECLARE @count int
                            SET @count = (SELECT count(*) FROM SEMAINE_PARAM)
                            IF @count = 0
	                            BEGIN
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 1, 1, N'Lundi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 7, N'Dimanche', -1, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 1, 2, N'Mardi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 7, N'Dimanche', -2, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 1, 3, N'Mercredi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 1, N'Lundi', -2, 1)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 1, 4, N'Jeudi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 2, N'Mardi', -2, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 1, 5, N'Vendredi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 3, N'Mercredi', -2, 1)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 1, 6, N'Samedi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 4, N'Jeudi', -2, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 2, 1, N'Lundi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 7, N'Dimanche', -1, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 2, 2, N'Mardi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 7, N'Dimanche', -2, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 2, 3, N'Mercredi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 1, N'Lundi', -2, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 2, 4, N'Jeudi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 2, N'Mardi', -2, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 2, 5, N'Vendredi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 3, N'Mercredi', -2, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 2, 6, N'Samedi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 4, N'Jeudi', -2, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 3, 2, N'Mardi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 1, N'Lundi', -1, 1)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 3, 3, N'Mercredi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 1, N'Lundi', -2, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 3, 4, N'Jeudi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 2, N'Mardi', -2, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 3, 5, N'Vendredi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 3, N'Mercredi', -2, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 3, 6, N'Samedi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 4, N'Jeudi', -2, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 4, 1, N'Lundi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 7, N'Dimanche', -1, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 4, 3, N'Mercredi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 7, N'Dimanche', -3, 2)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 4, 4, N'Jeudi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 2, N'Mardi', -2, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 4, 5, N'Vendredi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 3, N'Mercredi', -2, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 4, 6, N'Samedi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 4, N'Jeudi', -2, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 5, 1, N'Lundi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 7, N'Dimanche', -1, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 5, 2, N'Mardi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 7, N'Dimanche', -2, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 5, 4, N'Jeudi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 1, N'Lundi', -3, 1)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 5, 5, N'Vendredi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 3, N'Mercredi', -2, 1)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 5, 6, N'Samedi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 4, N'Jeudi', -2, 1)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 6, 1, N'Lundi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 7, N'Dimanche', -1, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 6, 2, N'Mardi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 7, N'Dimanche', -2, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 6, 3, N'Mercredi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 1, N'Lundi', -2, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 6, 5, N'Vendredi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 2, N'Mardi', -3, 1)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 6, 6, N'Samedi', CAST(N'2022-07-01T23:23:00.000' AS DateTime), 4, N'Jeudi', -2, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 7, 1, N'Lundi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 7, N'Dimanche', -1, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 7, 2, N'Mardi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 7, N'Dimanche', -2, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 7, 3, N'Mercredi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 1, N'Lundi', -2, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 7, 4, N'Jeudi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 2, N'Mardi', -2, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 7, 6, N'Samedi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 3, N'Mercredi', -3, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 8, 1, N'Lundi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 7, N'Dimanche', -1, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 8, 2, N'Mardi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 7, N'Dimanche', -2, 1)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 8, 3, N'Mercredi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 1, N'Lundi', -2, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 8, 4, N'Jeudi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 2, N'Mardi', -2, 0)
		                            INSERT [dbo].[SEMAINE_PARAM] (  [ts_code], [numJour], [libJour], [heureFinCde], [numJourCde], [libJourCde], [delaiJourLiv], [OptimisticLockField]) VALUES ( 8, 5, N'Vendredi', CAST(N'2022-07-01T23:59:00.000' AS DateTime), 3, N'Mercredi', -2, 0)
	                            END")


        ' Sets lex_champ to nvarchar(255) on every call while the column exists. The statement
        ' gives no NULL or NOT NULL, so SQL Server applies its default nullability instead of
        ' keeping the previous setting. It fails if a stored value exceeds 255 characters.
        UnitOfWork1.ExecuteNonQuery("If exists(select * from sys.columns 
        where Name = 'lex_champ' and Object_ID = Object_ID('LEXIQUE'))
	    BEGIN
		ALTER TABLE LEXIQUE ALTER COLUMN lex_champ nvarchar(255)

	    end
        ")
        ' Same treatment, with the same nullability and length rules, for lex_table.
        UnitOfWork1.ExecuteNonQuery("If exists(select * from sys.columns 
        where Name = 'lex_table' and Object_ID = Object_ID('LEXIQUE'))
	    BEGIN
		  ALTER TABLE LEXIQUE ALTER COLUMN lex_table nvarchar(255)

	    end
        ")

        ' Same treatment, with the same nullability and length rules, for lex_LibelleClair.
        UnitOfWork1.ExecuteNonQuery("If exists(select * from sys.columns 
        where Name = 'lex_LibelleClair' and Object_ID = Object_ID('LEXIQUE'))
	    BEGIN
		   ALTER TABLE LEXIQUE ALTER COLUMN lex_LibelleClair nvarchar(255)

	    end
        ")
        UnitOfWork1.ExecuteNonQuery("If exists(select * from sys.columns 
        where Name = 'lex_LibelleClair' and Object_ID = Object_ID('LEXIQUE'))
	    BEGIN
		   ALTER TABLE LEXIQUE ALTER COLUMN lex_LibelleClair nvarchar(255)

	    end
        ")

        Dim check As Integer = 0
        ' Counts matching rows in INFORMATION_SCHEMA.VIEWS to learn whether the view exists.
        ' ExecuteScalar returns the COUNT(*) as an Object, and CInt(Fix(...)) turns it into an
        ' Integer: 0 when absent and 1 when present, since a view name is unique within dbo.
        check = CInt(Fix(UnitOfWork1.ExecuteScalar(String.Format("SELECT COUNT(*) FROM INFORMATION_SCHEMA.VIEWS WHERE TABLE_SCHEMA = 'dbo' AND  TABLE_NAME = 'VUE_PREPA_RECETTE_COMPOSE' "))))
        ' An existing view is dropped and recreated rather than altered, so its definition is
        ' replaced with the text below on every call. DROP and CREATE go out as separate batches
        ' because CREATE VIEW must be the only statement in its batch. If the CREATE fails after
        ' the DROP, the view is left missing.
        If check > 0 Then
            UnitOfWork1.ExecuteNonQuery("DROP VIEW	VUE_PREPA_RECETTE_COMPOSE")
            ' Collapses DOCLIGNE to one row per (dol_numEdition, art_code): quantities and weights
            ' are summed, dol_parCbPortion takes the maximum and dol_codeMin the lowest line code.
            ' For example, two lines of the same article in the same edition with dol_quantite 2
            ' and 3 and dol_code 10 and 14 give CompQuantite 5 and dol_codeMin 10. SUM skips NULLs
            ' and yields NULL only when every value in the group is NULL.
            UnitOfWork1.ExecuteNonQuery("CREATE VIEW [dbo].[VUE_PREPA_RECETTE_COMPOSE]
                AS
                SELECT dol_numEdition, art_code, SUM(dol_qtepoids) AS CompQtePoids, SUM(dol_quantitesigne) AS CompQteSigne, SUM(dol_poidssigne) AS CompPoidsSigne, SUM(dol_quantite) AS CompQuantite, MAX(dol_parCbPortion) 
                AS dol_parCbPortion, SUM(dol_qtePortion) AS CompQtePortion, MIN(dol_code) AS dol_codeMin

                FROM dbo.DOCLIGNE
                GROUP BY dol_numEdition, art_code")
        Else
            ' Same definition as the branch above, used when the view does not exist yet; a change
            ' to the view must be made in both texts.
            UnitOfWork1.ExecuteNonQuery("CREATE VIEW [dbo].[VUE_PREPA_RECETTE_COMPOSE]
                AS
                SELECT dol_numEdition, art_code, SUM(dol_qtepoids) AS CompQtePoids, SUM(dol_quantitesigne) AS CompQteSigne, SUM(dol_poidssigne) AS CompPoidsSigne, SUM(dol_quantite) AS CompQuantite, MAX(dol_parCbPortion) 
                AS dol_parCbPortion, SUM(dol_qtePortion) AS CompQtePortion, MIN(dol_code) AS dol_codeMin

                FROM dbo.DOCLIGNE
                GROUP BY dol_numEdition, art_code")

        End If


        ' Rebuilt after VUE_PREPA_RECETTE_COMPOSE because this view selects from it; creating it
        ' first on a database without that view would fail.
        check = CInt(Fix(UnitOfWork1.ExecuteScalar(String.Format("SELECT COUNT(*) FROM INFORMATION_SCHEMA.VIEWS WHERE TABLE_SCHEMA = 'dbo' AND  TABLE_NAME = 'VUE_PREPA_RECETTE' "))))
        If check > 0 Then
            UnitOfWork1.ExecuteNonQuery("DROP VIEW	VUE_PREPA_RECETTE")
            ' Pairs each DOCLIGNE line with its component lines, which are the DOCLIGNE_1 rows
            ' whose dol_codeligne_compose equals the parent's dol_code. Each row also carries the
            ' parent article, the component's unit label and the totals for the parent article in
            ' the same edition. All joins are INNER, so parent lines without components and
            ' components whose article has no matching ARTICLE_UNITE row are left out. A parent
            ' with three components yields three rows, each repeating the same Comp* totals.
            UnitOfWork1.ExecuteNonQuery("CREATE VIEW [dbo].[VUE_PREPA_RECETTE] AS
                SELECT        dbo.DOCLIGNE.dol_code, dbo.DOCLIGNE.dol_numEdition, dbo.DOCLIGNE.doe_piece, dbo.DOCLIGNE.dol_commentaire, dbo.ARTICLE.art_code, dbo.ARTICLE.art_libelle, dbo.ARTICLE.art_recette, dbo.ARTICLE.art_commentaire, 
                                         DOCLIGNE_1.art_code AS CodeComposant, DOCLIGNE_1.dol_designation AS LibComposant, DOCLIGNE_1.dol_quantite AS QteComposant, DOCLIGNE_1.dol_qtepoids AS PoidsComposant, 
                                         DOCLIGNE_1.dol_commentaire AS CommentaireComposant, DOCLIGNE_1.dol_ordre AS Ordre, DOCLIGNE_1.dol_ordreComposant, dbo.ARTICLE_UNITE.aru_libelle AS UniteComposant, 
                                         DOCLIGNE_1.dol_code AS dol_codeComposant, dbo.VUE_PREPA_RECETTE_COMPOSE.CompQtePortion, dbo.VUE_PREPA_RECETTE_COMPOSE.CompQuantite, dbo.VUE_PREPA_RECETTE_COMPOSE.CompPoidsSigne, 
                                         dbo.VUE_PREPA_RECETTE_COMPOSE.CompQteSigne, dbo.VUE_PREPA_RECETTE_COMPOSE.CompQtePoids, dbo.DOCLIGNE.dol_quantite, dbo.VUE_PREPA_RECETTE_COMPOSE.dol_parCbPortion AS CompparCbPortion, 
                         dbo.VUE_PREPA_RECETTE_COMPOSE.dol_codeMin

                FROM            dbo.ARTICLE INNER JOIN
                                         dbo.DOCLIGNE ON dbo.ARTICLE.art_code = dbo.DOCLIGNE.art_code INNER JOIN
                                         dbo.DOCLIGNE AS DOCLIGNE_1 ON dbo.DOCLIGNE.dol_code = DOCLIGNE_1.dol_codeligne_compose INNER JOIN
                                         dbo.ARTICLE AS ARTICLE_1 ON DOCLIGNE_1.art_code = ARTICLE_1.art_code INNER JOIN
                                         dbo.VUE_PREPA_RECETTE_COMPOSE ON dbo.DOCLIGNE.art_code = dbo.VUE_PREPA_RECETTE_COMPOSE.art_code AND dbo.DOCLIGNE.dol_numEdition = dbo.VUE_PREPA_RECETTE_COMPOSE.dol_numEdition INNER JOIN
                                         dbo.ARTICLE_UNITE ON ARTICLE_1.art_unite = dbo.ARTICLE_UNITE.aru_code")

        Else
            ' Same definition as the branch above, for a database that has no such view yet; both
            ' texts must be kept identical so the view does not differ between new and existing
            ' databases.
            UnitOfWork1.ExecuteNonQuery("CREATE VIEW [dbo].[VUE_PREPA_RECETTE] AS
                SELECT        dbo.DOCLIGNE.dol_code, dbo.DOCLIGNE.dol_numEdition, dbo.DOCLIGNE.doe_piece, dbo.DOCLIGNE.dol_commentaire, dbo.ARTICLE.art_code, dbo.ARTICLE.art_libelle, dbo.ARTICLE.art_recette, dbo.ARTICLE.art_commentaire, 
                                         DOCLIGNE_1.art_code AS CodeComposant, DOCLIGNE_1.dol_designation AS LibComposant, DOCLIGNE_1.dol_quantite AS QteComposant, DOCLIGNE_1.dol_qtepoids AS PoidsComposant, 
                                         DOCLIGNE_1.dol_commentaire AS CommentaireComposant, DOCLIGNE_1.dol_ordre AS Ordre, DOCLIGNE_1.dol_ordreComposant, dbo.ARTICLE_UNITE.aru_libelle AS UniteComposant, 
                                         DOCLIGNE_1.dol_code AS dol_codeComposant, dbo.VUE_PREPA_RECETTE_COMPOSE.CompQtePortion, dbo.VUE_PREPA_RECETTE_COMPOSE.CompQuantite, dbo.VUE_PREPA_RECETTE_COMPOSE.CompPoidsSigne, 
                                         dbo.VUE_PREPA_RECETTE_COMPOSE.CompQteSigne, dbo.VUE_PREPA_RECETTE_COMPOSE.CompQtePoids, dbo.DOCLIGNE.dol_quantite, dbo.VUE_PREPA_RECETTE_COMPOSE.dol_parCbPortion AS CompparCbPortion, 
                         dbo.VUE_PREPA_RECETTE_COMPOSE.dol_codeMin

                FROM            dbo.ARTICLE INNER JOIN
                                         dbo.DOCLIGNE ON dbo.ARTICLE.art_code = dbo.DOCLIGNE.art_code INNER JOIN
                                         dbo.DOCLIGNE AS DOCLIGNE_1 ON dbo.DOCLIGNE.dol_code = DOCLIGNE_1.dol_codeligne_compose INNER JOIN
                                         dbo.ARTICLE AS ARTICLE_1 ON DOCLIGNE_1.art_code = ARTICLE_1.art_code INNER JOIN
                                         dbo.VUE_PREPA_RECETTE_COMPOSE ON dbo.DOCLIGNE.art_code = dbo.VUE_PREPA_RECETTE_COMPOSE.art_code AND dbo.DOCLIGNE.dol_numEdition = dbo.VUE_PREPA_RECETTE_COMPOSE.dol_numEdition INNER JOIN
                                         dbo.ARTICLE_UNITE ON ARTICLE_1.art_unite = dbo.ARTICLE_UNITE.aru_code")
        End If

    End Sub
#End Region

       End Class
