-- Lunar atlas database (Lunatlas.mdb, SQLite in place of Access): schema and starting data; build with sqlite3 Lunatlas.mdb < Lunatlas.sql

CREATE TABLE Parametres (
  Num INTEGER PRIMARY KEY,
  Parametre TEXT,
  Defaut TEXT,
  Commentaire TEXT
);

CREATE TABLE Messages (
  Num INTEGER PRIMARY KEY,
  Francais TEXT,
  English TEXT
);

CREATE TABLE Icones (
  Icone TEXT PRIMARY KEY,
  [Index] INTEGER DEFAULT 0,
  Visible BOOLEAN DEFAULT 0,
  IndexDefaut INTEGER DEFAULT 0
);

CREATE TABLE Auteurs (
  Num INTEGER PRIMARY KEY,
  Nom TEXT,
  Prenom TEXT
);

CREATE TABLE Phases (
  Jour INTEGER PRIMARY KEY,
  NomImg TEXT,
  DiamLune INTEGER DEFAULT 0,
  MargeHaute INTEGER DEFAULT 0,
  MargeGauche INTEGER DEFAULT 0,
  Phase INTEGER DEFAULT 0,
  LibraX DOUBLE DEFAULT 0,
  LibraY DOUBLE DEFAULT 0,
  Auteur INTEGER DEFAULT 0
);

CREATE TABLE TypesSites (
  NumType INTEGER PRIMARY KEY
);

CREATE TABLE Articles (
  NumArticle INTEGER PRIMARY KEY
);

CREATE TABLE Sites (
  Num INTEGER PRIMARY KEY,
  Nom TEXT,
  SitePri INTEGER DEFAULT 0,
  Type INTEGER DEFAULT 0,
  CoordX DOUBLE DEFAULT 0,
  CoordY DOUBLE DEFAULT 0,
  Taille INTEGER DEFAULT 0,
  AffType BOOLEAN DEFAULT 0,
  Article INTEGER DEFAULT 0
);

CREATE TABLE Images (
  Num INTEGER PRIMARY KEY,
  NomImg TEXT,
  XC DOUBLE DEFAULT 0,
  YC DOUBLE DEFAULT 0,
  X DOUBLE DEFAULT 0,
  Y DOUBLE DEFAULT 0,
  Phase INTEGER DEFAULT 0,
  Auteur INTEGER DEFAULT 0,
  Remarque TEXT,
  EchXA INTEGER DEFAULT 0,
  EchXB INTEGER DEFAULT 0,
  EchY INTEGER DEFAULT 0,
  EchLong INTEGER DEFAULT 0
);

CREATE TABLE Cartes (
  Num INTEGER PRIMARY KEY,
  NomImg TEXT,
  XC DOUBLE DEFAULT 0,
  YC DOUBLE DEFAULT 0,
  X DOUBLE DEFAULT 0,
  Y DOUBLE DEFAULT 0,
  Gauche INTEGER DEFAULT 0,
  Droite INTEGER DEFAULT 0,
  Haut INTEGER DEFAULT 0,
  Bas INTEGER DEFAULT 0
);

CREATE TABLE TextesPhases (
  NumSite INTEGER PRIMARY KEY
);

CREATE TABLE TextesImages (
  NumImg INTEGER DEFAULT 0,
  Site INTEGER DEFAULT 0,
  CoordX INTEGER DEFAULT 0,
  CoordY INTEGER DEFAULT 0,
  PRIMARY KEY (NumImg, Site)
);

CREATE TABLE RubriquesAide (
  Element TEXT PRIMARY KEY,
  Francais INTEGER DEFAULT 0,
  English INTEGER DEFAULT 0
);

CREATE VIEW ListeTextesPhases AS
SELECT TextesPhases.NumSite, Sites.Nom, Sites.Type, Sites.AffType, Sites.Article, Sites.CoordX, Sites.CoordY
FROM TextesPhases JOIN Sites ON Sites.Num = TextesPhases.NumSite;

CREATE VIEW ListeTextesImages AS
SELECT TextesImages.NumImg, TextesImages.Site, Sites.Nom, Sites.Type, Sites.AffType, Sites.Article, TextesImages.CoordX, TextesImages.CoordY
FROM TextesImages JOIN Sites ON Sites.Num = TextesImages.Site;

CREATE VIEW ListeImagesParSite AS
SELECT TextesImages.Site, TextesImages.NumImg, Images.NomImg, Images.Auteur, Images.XC, Images.YC, Images.X, Images.Y,
       Sites.Nom, Sites.SitePri, Sites.Type, TextesImages.CoordX, TextesImages.CoordY
FROM TextesImages
JOIN Images ON Images.Num = TextesImages.NumImg
JOIN Sites ON Sites.Num = TextesImages.Site
ORDER BY abs((Images.X - Images.XC) * (Images.Y - Images.YC)) DESC, TextesImages.NumImg;

INSERT INTO Parametres (Num, Parametre, Defaut, Commentaire) VALUES
(5, '0', '0', 'Mode des fenêtres (0 séparées, 1 conteneur plein écran, 2 conteneur redimensionnable)'),
(6, '0', '0', 'Haut du conteneur MDI'),
(7, '0', '0', 'Gauche du conteneur MDI'),
(8, '738', '738', 'Hauteur du conteneur MDI'),
(9, '1024', '1024', 'Largeur du conteneur MDI'),
(15, 'Francais', 'Francais', 'Langue (colonne de la table Messages)'),
(20, '01/01/2025', '01/01/2025', 'Date de mise à jour des données'),
(30, '0', '0', 'Filtrage par auteur'),
(40, '0', '0', 'Auteur du filtre'),
(50, '0', '0', 'Jour de la phase affichée'),
(60, '1', '1', 'Rang de l''image affichée pour le site courant'),
(70, '0', '0', 'Ligne du site courant dans la liste des sites'),
(80, '1', '1', 'Fenêtre active (1 phases, 2 images, 3 sites, 4 configuration, 5 cartes)'),
(90, '294', '294', 'Largeur de la barre d''outils'),
(100, '-1', '-1', 'Affichage des textes de phases'),
(110, '-1', '-1', 'Affichage des textes d''images'),
(120, '1', '1', 'Fuseau horaire'),
(130, '0', '0', 'Heure d''été'),
(140, '20', '20', 'Pas de taille et de déplacement des fenêtres'),
(150, '0', '0', 'Couleur du site courant (rang dans la palette)'),
(151, '1', '1', 'Couleur du cadre des images (rang dans la palette)'),
(152, '4', '4', 'Couleur du cadre des cartes (rang dans la palette)'),
(153, '3', '3', 'Couleur des textes d''images (rang dans la palette)'),
(154, '6', '6', 'Couleur des textes de phases (rang dans la palette)'),
(155, '8', '8', 'Couleur des traits de mesure (rang dans la palette)'),
(156, '9', '9', 'Couleur du tour de la Lune (rang dans la palette)'),
(160, '255', '255', 'Palette 0 : rouge'),
(161, '65280', '65280', 'Palette 1 : vert'),
(162, '16711680', '16711680', 'Palette 2 : bleu'),
(163, '65535', '65535', 'Palette 3 : jaune'),
(164, '16776960', '16776960', 'Palette 4 : cyan'),
(165, '16711935', '16711935', 'Palette 5 : magenta'),
(166, '16777215', '16777215', 'Palette 6 : blanc'),
(167, '0', '0', 'Palette 7 : noir'),
(168, '33023', '33023', 'Palette 8 : orange'),
(169, '8421504', '8421504', 'Palette 9 : gris'),
(240, '0', '0', 'Clignotement du texte du site courant'),
(260, '0', '0', 'Longitude du site courant'),
(261, '0', '0', 'Latitude du site courant'),
(280, 'Microsoft Sans Serif', 'Microsoft Sans Serif', 'Police des textes d''images'),
(282, '8', '8', 'Taille de la police des textes d''images'),
(284, '0', '0', 'Style de la police des textes d''images'),
(290, 'Microsoft Sans Serif', 'Microsoft Sans Serif', 'Police des textes de phases'),
(292, '8', '8', 'Taille de la police des textes de phases'),
(294, '0', '0', 'Style de la police des textes de phases'),
(310, '0', '0', 'Miroir des images et cartes (0 aucun, 4 horizontal, 6 vertical, 2 les deux)'),
(320, '49', '49', 'Latitude de l''observateur'),
(321, '2', '2', 'Longitude de l''observateur'),
(340, 'Cross', 'Cross', 'Pointeur de la souris'),
(350, '0', '0', 'Cercle de la Lune'),
(360, '220', '220', 'Haut de la fenêtre des phases'),
(361, '0', '0', 'Gauche de la fenêtre des phases'),
(362, '544', '544', 'Hauteur de la fenêtre des phases'),
(390, '384', '384', 'Haut de la fenêtre des images'),
(391, '506', '506', 'Gauche de la fenêtre des images'),
(392, '380', '380', 'Hauteur de la fenêtre des images'),
(420, '0', '0', 'Fenêtre des images visible'),
(430, '0', '0', 'Haut de la barre d''outils'),
(431, '0', '0', 'Gauche de la barre d''outils'),
(440, '0', '0', 'Haut du choix de la phase'),
(441, '300', '300', 'Gauche du choix de la phase'),
(450, '0', '0', 'Haut de la fenêtre des sites'),
(451, '506', '506', 'Gauche de la fenêtre des sites'),
(452, '380', '380', 'Hauteur de la fenêtre des sites'),
(500, '-1', '-1', 'Fenêtre des sites visible'),
(510, '0', '0', 'Haut de la fenêtre de configuration'),
(511, '300', '300', 'Gauche de la fenêtre de configuration'),
(530, '0', '0', 'Fenêtre de configuration visible'),
(540, '-1', '-1', 'Liste de tous les sites (sinon des sites principaux)'),
(550, '1', '1', 'Carte affichée'),
(560, '384', '384', 'Haut de la fenêtre des cartes'),
(561, '540', '540', 'Gauche de la fenêtre des cartes'),
(562, '380', '380', 'Hauteur de la fenêtre des cartes'),
(590, '0', '0', 'Fenêtre des cartes visible'),
(600, '0', '0', 'Colonne de tri des sites'),
(610, '1', '1', 'Ordre de tri des sites (0 aucun, 1 croissant, 2 décroissant)'),
(620, '0', '0', 'Affichage de la version au démarrage'),
(630, '-1', '-1', 'Infobulles'),
(640, '0', '0', 'Haut de la gestion des auteurs'),
(641, '300', '300', 'Gauche de la gestion des auteurs'),
(650, '0', '0', 'Haut de l''export'),
(651, '300', '300', 'Gauche de l''export'),
(660, '0', '0', 'Haut de l''import'),
(661, '300', '300', 'Gauche de l''import'),
(670, '0', '0', 'Haut de la gestion des cartes'),
(671, '300', '300', 'Gauche de la gestion des cartes'),
(680, '220', '220', 'Haut de la gestion des images'),
(681, '160', '160', 'Gauche de la gestion des images'),
(690, '0', '0', 'Haut de la gestion des phases'),
(691, '300', '300', 'Gauche de la gestion des phases'),
(700, '0', '0', 'Haut de la gestion des sites'),
(701, '300', '300', 'Gauche de la gestion des sites'),
(710, '0', '0', 'Haut des textes d''images'),
(711, '300', '300', 'Gauche des textes d''images'),
(720, '0', '0', 'Haut des textes de phases'),
(721, '506', '506', 'Gauche des textes de phases'),
(730, '0', '0', 'Haut des éphémérides'),
(731, '300', '300', 'Gauche des éphémérides'),
(740, '0', '0', 'Haut des messages'),
(741, '300', '300', 'Gauche des messages'),
(750, '0', '0', 'Haut du rapport'),
(751, '300', '300', 'Gauche du rapport'),
(752, '435', '435', 'Hauteur du rapport'),
(753, '361', '361', 'Largeur du rapport'),
(760, '0', '0', 'Haut des couleurs'),
(761, '300', '300', 'Gauche des couleurs'),
(770, '0', '0', 'Haut des icônes'),
(771, '300', '300', 'Gauche des icônes'),
(780, '0', '0', 'Haut de la rotation'),
(781, '300', '300', 'Gauche de la rotation'),
(790, '1°', '1°', 'Pas de rotation'),
(800, '-1', '-1', 'Fenêtres gardées dans l''écran');

INSERT INTO Messages (Num, Francais, English)
WITH RECURSIVE N(I) AS (SELECT 1 UNION ALL SELECT I + 1 FROM N WHERE I < 438)
SELECT I, '-', '-' FROM N;

INSERT INTO Icones (Icone, [Index], Visible, IndexDefaut) VALUES
('BtnQuitte', 0, -1, 0),
('BtnVersion', 1, -1, 1),
('BtnAide', 2, -1, 2),
('BtnInfoBulles', 3, -1, 3),
('BtnEphemerides', 4, -1, 4),
('BtnConfig', 5, -1, 5),
('BtnChoixPhase', 6, -1, 6),
('BtnCouleurTextesPhases', 7, -1, 7),
('BtnCouleurTextesImages', 8, -1, 8),
('BtnCouleurCadreImages', 9, -1, 9),
('BtnCouleurCadreCartes', 10, -1, 10),
('BtnCouleurSite', 11, -1, 11),
('BtnCouleurTraits', 12, -1, 12),
('BtnCouleurTourLune', 13, -1, 13),
('BtnTextesPhases', 14, -1, 14),
('BtnTextesImages', 15, -1, 15),
('BtnSiteClignote', 16, -1, 16),
('BtnTextesPlus', 17, -1, 17),
('BtnTextesMoins', 18, -1, 18),
('BtnVerti', 19, -1, 19),
('BtnHoriz', 20, -1, 20),
('BtnTailleMax', 21, -1, 21),
('BtnTaille100', 22, -1, 22),
('BtnTaille50', 23, -1, 23),
('BtnTaillePlus', 24, -1, 24),
('BtnTailleMoins', 25, -1, 25),
('BtnCercleLune', 26, -1, 26),
('BtnAuteurs', 27, -1, 27),
('BtnHaut', 28, -1, 28),
('BtnBas', 29, -1, 29),
('BtnGauche', 30, -1, 30),
('BtnDroite', 31, -1, 31),
('BtnSites', 32, -1, 32),
('BtnCartes', 33, -1, 33),
('BtnImages', 34, -1, 34);

INSERT INTO Phases (Jour, NomImg, DiamLune, MargeHaute, MargeGauche, Phase, LibraX, LibraY, Auteur) VALUES
(0, 'Phase00', 360, 20, 20, 0, 0, 0, 0),
(1, 'Phase01', 360, 20, 20, 1, 0, 0, 0),
(2, 'Phase02', 360, 20, 20, 4, 0, 0, 0),
(3, 'Phase03', 360, 20, 20, 10, 0, 0, 0),
(4, 'Phase04', 360, 20, 20, 17, 0, 0, 0),
(5, 'Phase05', 360, 20, 20, 26, 0, 0, 0),
(6, 'Phase06', 360, 20, 20, 36, 0, 0, 0),
(7, 'Phase07', 360, 20, 20, 46, 0, 0, 0),
(8, 'Phase08', 360, 20, 20, 57, 0, 0, 0),
(9, 'Phase09', 360, 20, 20, 67, 0, 0, 0),
(10, 'Phase10', 360, 20, 20, 76, 0, 0, 0),
(11, 'Phase11', 360, 20, 20, 85, 0, 0, 0),
(12, 'Phase12', 360, 20, 20, 92, 0, 0, 0),
(13, 'Phase13', 360, 20, 20, 97, 0, 0, 0),
(14, 'Phase14', 360, 20, 20, 99, 0, 0, 0),
(15, 'Phase15', 360, 20, 20, -100, 0, 0, 0),
(16, 'Phase16', 360, 20, 20, -98, 0, 0, 0),
(17, 'Phase17', 360, 20, 20, -94, 0, 0, 0),
(18, 'Phase18', 360, 20, 20, -89, 0, 0, 0),
(19, 'Phase19', 360, 20, 20, -81, 0, 0, 0),
(20, 'Phase20', 360, 20, 20, -72, 0, 0, 0),
(21, 'Phase21', 360, 20, 20, -62, 0, 0, 0),
(22, 'Phase22', 360, 20, 20, -52, 0, 0, 0),
(23, 'Phase23', 360, 20, 20, -41, 0, 0, 0),
(24, 'Phase24', 360, 20, 20, -31, 0, 0, 0),
(25, 'Phase25', 360, 20, 20, -21, 0, 0, 0),
(26, 'Phase26', 360, 20, 20, -13, 0, 0, 0),
(27, 'Phase27', 360, 20, 20, -7, 0, 0, 0),
(28, 'Phase28', 360, 20, 20, -3, 0, 0, 0),
(29, 'Phase29', 360, 20, 20, 0, 0, 0, 0);

INSERT INTO Auteurs (Num, Nom, Prenom) VALUES (0, 'Anonyme', '');

INSERT INTO TypesSites (NumType) VALUES (28), (30), (31), (32);

INSERT INTO Articles (NumArticle) VALUES (37), (38), (39);

INSERT INTO Sites (Num, Nom, SitePri, Type, CoordX, CoordY, Taille, AffType, Article) VALUES
(1, 'Copernicus', 0, 28, -20.1, 9.6, 93, 0, 0),
(2, 'Tycho', 0, 28, -11.4, -43.3, 85, 0, 0),
(3, 'Plato', 0, 28, -9.4, 51.6, 101, 0, 0),
(4, 'Imbrium', 0, 30, -15.6, 32.8, 1146, -1, 0),
(5, 'Pico', 0, 31, -8.9, 45.7, 25, -1, 0),
(6, 'A', 1, 28, -18.9, 9.5, 3, 0, 0);

INSERT INTO Images (Num, NomImg, XC, YC, X, Y, Phase, Auteur, Remarque, EchXA, EchXB, EchY, EchLong) VALUES
(1, 'Image1', -20.1, 9.6, -23.1, 12.6, 62, 0, '', 30, 197, 570, 50);

INSERT INTO Cartes (Num, NomImg, XC, YC, X, Y, Gauche, Droite, Haut, Bas) VALUES
(1, 'Carte1', -15, 30, -35, 5, 0, 0, 0, 0);

INSERT INTO TextesImages (NumImg, Site, CoordX, CoordY) VALUES (1, 1, 300, 300);

INSERT INTO TextesPhases (NumSite) VALUES (4);
