-- iKaizen database (SQLite). Columns are in the order the program's "insert into T values(...)"
-- and "select *" expect. A new database holds the parameter row in its first-start state, the
-- account the login box offers, and the SUGGESTION source.
CREATE TABLE param (numparam SMALLINT, dlimproj DATE NULL, dlimsug DATE, lgdef SMALLINT NOT NULL);
CREATE TABLE utilisateurs (iduser VARCHAR(30) NOT NULL PRIMARY KEY, matricule VARCHAR(20), nomuser VARCHAR(50), prenom VARCHAR(50), mdp VARCHAR(20), droits VARCHAR(3) NOT NULL, email VARCHAR(50), repertoire VARCHAR(250), etatuser SMALLINT);
CREATE TABLE personnel (matricule VARCHAR(20) NOT NULL PRIMARY KEY, idcategpro VARCHAR(30), per_matricule VARCHAR(20), idservice VARCHAR(30), nom VARCHAR(50), prenom VARCHAR(50), sexe SMALLINT, chefequip SMALLINT, situapers SMALLINT, peutpiloter SMALLINT, email VARCHAR(50));
CREATE TABLE categpro (idcategpro VARCHAR(30) NOT NULL PRIMARY KEY, libcategpro VARCHAR(120));
CREATE TABLE services (idservice VARCHAR(30) NOT NULL PRIMARY KEY, libservice VARCHAR(120));
CREATE TABLE piliers (idpilier VARCHAR(30) NOT NULL PRIMARY KEY, libpilier VARCHAR(120));
CREATE TABLE sources (idsource VARCHAR(30) NOT NULL PRIMARY KEY, libsource VARCHAR(120));
CREATE TABLE pertes (idperte VARCHAR(30) NOT NULL PRIMARY KEY, libperte VARCHAR(120));
CREATE TABLE secteur (idsecteur VARCHAR(30) NOT NULL PRIMARY KEY, libsecteur VARCHAR(120));
CREATE TABLE postemachine (idposte VARCHAR(30) NOT NULL PRIMARY KEY, libposte VARCHAR(120));
CREATE TABLE outils (idoutil VARCHAR(30) NOT NULL PRIMARY KEY, liboutil VARCHAR(120));
CREATE TABLE typeproj (idtype VARCHAR(30) NOT NULL PRIMARY KEY, libtype VARCHAR(120));
CREATE TABLE suggestions (idsuggest VARCHAR(30) NOT NULL PRIMARY KEY, matricule VARCHAR(20), per_matricule VARCHAR(20), dcr_suggest DATE, titresuggest VARCHAR(120), description TEXT, proposition TEXT, points SMALLINT, etat SMALLINT);
CREATE TABLE projets (idproj VARCHAR(30) NOT NULL PRIMARY KEY, idsuggest VARCHAR(30), idtype VARCHAR(30), mat_initiateur VARCHAR(20), idservice VARCHAR(30), idpilier VARCHAR(30), idsource VARCHAR(30), idperte VARCHAR(30), idsecteur VARCHAR(30), idposte VARCHAR(30), mat_pilote VARCHAR(20), titreproj VARCHAR(120), dc_proj DATE, pdca SMALLINT, description TEXT, ddebut DATE, dferm DATE, couts DOUBLE, benefices DOUBLE, nom_initiateur VARCHAR(50), prenom_initiateur VARCHAR(50), nom_pilote VARCHAR(50), prenom_pilote VARCHAR(50), libre1 VARCHAR(50), libre2 VARCHAR(50));
CREATE TABLE outilproj (idoutil VARCHAR(30), idproj VARCHAR(30), rang SMALLINT);
CREATE TABLE equipproj (idproj VARCHAR(30), matricule VARCHAR(20), rang SMALLINT);
CREATE TABLE modeles_imp (modele VARCHAR(120) NOT NULL PRIMARY KEY, fichier VARCHAR(255), num_mod SMALLINT);

INSERT INTO param VALUES (1, NULL, NULL, 0);
INSERT INTO utilisateurs VALUES ('IKA', NULL, 'Administrateur', NULL, 'PASSWORD_PLACEHOLDER', '111', NULL, '/tmp', 0);
INSERT INTO sources VALUES ('SUGGESTION', 'Suggestion du personnel');
