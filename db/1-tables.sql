-- Dranotra database (MariaDB 10.11) standing in for the Oracle schema of the user dranotra.
-- Every insert of the program gives its values without a column list, and many reads use "select *"
-- by position: the column order and count below are part of the schema. Flags are SMALLINT (the code
-- compares them with 1), dates written with a time are DATETIME.

create table configuration (
  dd_pr date not null,
  dnum_pr int not null,
  incb int not null default 0,
  imal smallint not null,
  texterel1 text,
  drpret date,
  libre6 varchar(50),
  libre7 varchar(50),
  libre8 varchar(50),
  libre9 varchar(50),
  libre10 varchar(50),
  libre11 varchar(50),
  horizon smallint not null,
  ddal date,
  drpr date
);

create table conf_email (
  typeenvoi smallint not null,
  server_smtp varchar(255),
  numportsmtp int,
  auth smallint not null,
  user_smtp varchar(255),
  passw_smtp varchar(255),
  phrase_cde varchar(1000),
  phrase_desti varchar(255),
  phrase_sujet varchar(255),
  phrase_corps varchar(255),
  phrase_attach varchar(255),
  phrase_fin varchar(255),
  phrase_cc varchar(255),
  libre13 varchar(255),
  libre14 varchar(255),
  sep_desti varchar(10)
);

create table utilisateurs (
  id_util varchar(20) not null primary key,
  nom varchar(50) not null,
  prenom varchar(50) not null,
  mdp varchar(50) not null,
  droits varchar(10) not null,
  email varchar(100),
  util_local smallint not null,
  domaine varchar(100),
  login_u varchar(100) not null unique
);

create table fpieces (
  id_fp varchar(50) not null primary key,
  lib_fp varchar(100)
);

create table magasins (
  idmag varchar(50) not null primary key
);

create table emplacements (
  idmag varchar(50) not null,
  idempl varchar(50) not null,
  primary key (idmag, idempl),
  foreign key (idmag) references magasins (idmag) on update cascade
);

create table proprietaires (
  idprop varchar(50) not null primary key,
  typeprop smallint not null,
  nomprop varchar(100),
  prenom varchar(50),
  adresse varchar(255),
  cp varchar(20),
  ville varchar(100),
  pays varchar(50),
  email varchar(100),
  numtel varchar(30),
  numport varchar(30),
  numclient varchar(50)
);

create table lieux (
  codelieu varchar(50) not null primary key,
  idprop varchar(50),
  adresse varchar(255),
  cp varchar(20),
  ville varchar(100),
  pays varchar(50),
  numtel varchar(30),
  libre7 int,
  libre8 int,
  foreign key (idprop) references proprietaires (idprop) on update cascade
);

create table pieces (
  id_piece varchar(50) not null primary key,
  codelieu varchar(50),
  idprop varchar(50),
  idmag varchar(50),
  idempl varchar(50),
  id_fp varchar(50),
  des_piece varchar(255),
  cbarres varchar(50),
  comm text,
  f_image varchar(500),
  etatsys smallint not null,
  nbcles decimal(10,2),
  libre12 int,
  key (cbarres),
  foreign key (codelieu) references lieux (codelieu) on update cascade,
  foreign key (idprop) references proprietaires (idprop) on update cascade,
  foreign key (idmag, idempl) references emplacements (idmag, idempl) on update cascade,
  foreign key (id_fp) references fpieces (id_fp) on update cascade
);

create table emprunteurs (
  id_empr varchar(50) not null primary key,
  des_elem varchar(255),
  comm text,
  utilisable smallint not null,
  refempr2 varchar(100),
  f_image varchar(500),
  numtel varchar(30),
  numport varchar(30),
  email varchar(100),
  libre9 int,
  int_ext smallint not null,
  cb_empr varchar(100),
  key (cb_empr)
);

create table prets (
  num_pr varchar(40) not null primary key,
  id_empr varchar(50) not null,
  objet varchar(1000),
  comm text,
  dcrea_pr datetime not null,
  ddprdem datetime not null,
  drprdem datetime not null,
  ddprreel datetime,
  drprreel datetime,
  etat smallint not null,
  libre10 int,
  foreign key (id_empr) references emprunteurs (id_empr) on update cascade
);

create table lignes_prets (
  num_pr varchar(40) not null,
  nl_pr int not null,
  id_piece varchar(50) not null,
  etat smallint not null,
  dd_pr_dem datetime not null,
  dd_pr_reel datetime,
  dr_pr_dem datetime not null,
  dr_pr_reel datetime,
  comdep varchar(255),
  comret varchar(255),
  primary key (num_pr, nl_pr),
  foreign key (num_pr) references prets (num_pr) on delete cascade,
  foreign key (id_piece) references pieces (id_piece) on update cascade
);

create table mvts_pieces (
  id_piece varchar(50) not null,
  objet varchar(255),
  date_ev datetime not null,
  element varchar(50),
  numpr varchar(40),
  typemvt smallint not null,
  key (id_piece, date_ev),
  key (date_ev),
  key (numpr),
  foreign key (id_piece) references pieces (id_piece) on update cascade
);

create table relances (
  num_pr varchar(40) not null,
  dateh datetime not null,
  element varchar(50),
  etatrel smallint not null,
  libre4 smallint,
  libre5 smallint,
  sujet varchar(255),
  daterep datetime,
  texte text,
  destinataires varchar(1000),
  texterep text,
  primary key (num_pr, dateh),
  foreign key (num_pr) references prets (num_pr) on delete cascade
);

create table modeles_imp (
  modele varchar(100) not null primary key,
  fichier varchar(500) not null,
  num_mod smallint not null
);

create table mod_cb (
  id_modcb varchar(50) not null primary key,
  rg_mod smallint not null,
  codif smallint not null,
  t_pap smallint not null,
  o_pap smallint not null,
  nblignes smallint not null,
  nbcol smallint not null,
  larg_etiq decimal(8,2) not null,
  ht_etiq decimal(8,2) not null,
  marge_sup decimal(8,2) not null,
  marge_gau decimal(8,2) not null,
  esp_hz decimal(8,2) not null,
  esp_vert decimal(8,2) not null,
  ht_barres decimal(8,2) not null,
  v_barres smallint not null,
  v_cbarres smallint not null,
  v_id smallint not null,
  v_des smallint not null,
  v_id_lieu smallint not null,
  v_adr smallint not null
);
