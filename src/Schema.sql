-- Alretor database schema, PostgreSQL 15. Run once on an empty database:
--   psql -v ON_ERROR_STOP=1 -d alretor -f src/Schema.sql
-- The given code inserts without column lists and reads "select *" by position, so column order
-- matters. Foreign keys: ON UPDATE CASCADE (renamed keys carry over), default ON DELETE (a row
-- still in use cannot be deleted; the forms catch that). Empty keys must be written as null.

-- etats: order fixed by FrmDElem.vb (insert of 3 values, reads Item(0..2)).
CREATE TABLE etats (
    id_etat  text PRIMARY KEY,
    des_etat text,
    pretable smallint NOT NULL DEFAULT 1            -- 1 = a piece in this state may be lent
);

-- services: order fixed by FrmDElem.vb (insert of 3 values, reads Item(0..2)).
CREATE TABLE services (
    id_service  text PRIMARY KEY,
    lib_service text,
    emailserv   text
);

-- fpieces (piece families): order fixed by FrmDElem.vb (insert of 2 values, reads Item(0..1)).
CREATE TABLE fpieces (
    id_fp  text PRIMARY KEY,
    lib_fp text
);

-- projets: order fixed by FrmDElem.vb (insert of 3 values, reads Item(0..2)).
CREATE TABLE projets (
    id_projet  text PRIMARY KEY,
    lib_projet text,
    estactif   smallint NOT NULL DEFAULT 1          -- 1 = offered for new loans
);

-- magasins (stores): no given SQL; for FrmDArboElem / FrmChoixAdrMag.
CREATE TABLE magasins (
    idmag  text PRIMARY KEY,
    libmag text
);

-- emplacements (locations in a store): no given SQL; for FrmDArboElem / FrmChoixAdrMag.
CREATE TABLE emplacements (
    idmag   text NOT NULL REFERENCES magasins ON UPDATE CASCADE,
    idempl  text NOT NULL,
    libempl text,
    PRIMARY KEY (idmag, idempl)
);

-- pieces: order fixed by FrmPieces.vb (insert of 12 values, spelled out in its comment).
CREATE TABLE pieces (
    id_piece  text PRIMARY KEY,
    idmag     text REFERENCES magasins ON UPDATE CASCADE,
    idempl    text,                                 -- null = the whole store
    id_etat   text REFERENCES etats ON UPDATE CASCADE,
    id_fp     text REFERENCES fpieces ON UPDATE CASCADE,
    des_piece text,
    cbarres   text,                                 -- not unique: the code checks (CBExisteDeja)
    comm      text,
    ref_fab   text,
    prix      numeric,
    f_image   text,
    etatsys   smallint NOT NULL DEFAULT 0,          -- 0 in store, 1 out on loan, -1 written off
    FOREIGN KEY (idmag, idempl) REFERENCES emplacements ON UPDATE CASCADE
);
CREATE INDEX pieces_cbarres ON pieces (cbarres);

-- emprunteurs: order fixed by FrmEmprunteurs.vb / FrmCreerEmprunteur.vb (insert of 13 values).
CREATE TABLE emprunteurs (
    id_empr    text PRIMARY KEY,
    id_service text REFERENCES services ON UPDATE CASCADE,
    des_elem   text,
    comm       text,
    utilisable smallint NOT NULL DEFAULT 1,
    ref_compta text,
    f_image    text,
    numtel     text,
    numport    text,
    email      text,
    groupe     smallint NOT NULL DEFAULT 0,         -- always written 0, read by no given code
    int_ext    smallint NOT NULL DEFAULT 0,
    nom_resp   text
);

-- prets (loans): order fixed by FrmCreaPret.vb / FrmMvtsRapides.vb (insert of 11 values).
CREATE TABLE prets (
    num_pr    text PRIMARY KEY,
    id_projet text REFERENCES projets ON UPDATE CASCADE,
    id_empr   text NOT NULL REFERENCES emprunteurs ON UPDATE CASCADE,
    objet     text,
    comm      text,
    dcrea_bs  date,
    ddprdem   date,
    drprdem   date,
    priorite  integer NOT NULL DEFAULT 0,
    etat      smallint NOT NULL DEFAULT 0,          -- 0 planned, 1 out, 2 returned, 3 closed
    indic     smallint NOT NULL DEFAULT 0           -- always written 0, read by no given code
);

-- lignes_prets: order fixed by FrmSortiePiecesPret.vb / FrmMvtsRapides.vb (insert of 12 values).
CREATE TABLE lignes_prets (
    num_pr      text NOT NULL REFERENCES prets ON UPDATE CASCADE,
    nl_pr       integer NOT NULL,                   -- numbered by the code (max + 1)
    id_piece    text NOT NULL REFERENCES pieces ON UPDATE CASCADE,
    id_etat     text REFERENCES etats ON UPDATE CASCADE,  -- state at departure
    eta_id_etat text REFERENCES etats ON UPDATE CASCADE,  -- state after return
    etat        smallint NOT NULL DEFAULT 0,        -- 0 planned, 1 out, 2 returned, 3 closed
    dd_pr_dem   date,
    dd_pr_reel  date,
    dr_pr_dem   date,
    dr_pr_reel  date,
    comdep      text,
    comret      text,
    PRIMARY KEY (num_pr, nl_pr)
);
CREATE INDEX lignes_prets_piece ON lignes_prets (id_piece);

-- mvts_pieces: order fixed by FrmGestionPrets.vb / FrmMvtsRapides.vb / FrmRetourPret.vb (10 values).
CREATE TABLE mvts_pieces (
    id_piece text NOT NULL REFERENCES pieces ON UPDATE CASCADE,
    objet    text,
    date_ev  timestamp(0) NOT NULL,
    indic    smallint NOT NULL DEFAULT 0,           -- always written 0, read by no given code
    element  text REFERENCES emprunteurs ON UPDATE CASCADE,
    numpr    text REFERENCES prets ON UPDATE CASCADE,
    typemvt  smallint,                              -- 1 checkout, 2 return, 20 written off at closing
    idetat   text REFERENCES etats ON UPDATE CASCADE,
    remavant text,
    remapres text,
    id_mvt   serial PRIMARY KEY                     -- after the 10 written columns: left to its default
);
CREATE INDEX mvts_pieces_piece ON mvts_pieces (id_piece, date_ev);

-- relances (reminders): order fixed by FrmRelance.vb (select *, reads Item(6, 8, 9, 10)).
-- Found by (num_pr, dateh), dateh written by FcDate(2, ...); they go with their loan.
CREATE TABLE relances (
    num_pr     text NOT NULL REFERENCES prets ON UPDATE CASCADE ON DELETE CASCADE,
    dateh      timestamp(0) NOT NULL,
    etatrel    smallint NOT NULL DEFAULT 0,         -- 1 = answered
    login_rel  text,                                -- user who sent it
    email_exp  text,                                -- sender's e-mail (vgEmailUtil)
    login_rep  text,                                -- user who recorded the answer
    objet      text,                                -- subject (TxtRel2)
    date_rep   timestamp(0),                        -- when the answer was recorded
    texte      text,                                -- message (TxtRel3)
    email_dest text,                                -- recipient's e-mail (TxtRel1)
    reponse    text,                                -- answer (TxtRel5)
    PRIMARY KEY (num_pr, dateh)
);

-- mod_cb (label models): order fixed by FrmCBarres.vb ImpCB (select *, reads Item(2..19)).
-- Lengths in hundredths of an inch (the print page's unit); voir_*: 1 top, 2 middle, 3 bottom, 0 hidden.
CREATE TABLE mod_cb (
    id_modcb        text PRIMARY KEY,
    rg_mod          integer NOT NULL DEFAULT 0,     -- list order
    codification    text NOT NULL,                  -- symbology, a ZXing BarcodeFormat name
    format_pap      smallint NOT NULL DEFAULT 1,    -- 0 A5, 1 A4, 2 A3, 3 left as is
    orientation     smallint NOT NULL DEFAULT 0,    -- 0 portrait, else landscape
    marge_gauche    integer NOT NULL DEFAULT 0,
    marge_haute     integer NOT NULL DEFAULT 0,
    larg_etiq       integer NOT NULL,
    haut_etiq       integer NOT NULL,
    nb_col_etiq     integer NOT NULL,               -- labels per row
    nb_lign_etiq    integer NOT NULL,               -- labels per column
    esp_inter_col   integer NOT NULL DEFAULT 0,
    esp_inter_lign  integer NOT NULL DEFAULT 0,
    haut_barre      integer NOT NULL,
    voir_barres     smallint NOT NULL DEFAULT 2,
    voir_txtcodifie smallint NOT NULL DEFAULT 0,
    voir_ident      smallint NOT NULL DEFAULT 1,
    voir_design     smallint NOT NULL DEFAULT 3,
    voir_reffab     smallint NOT NULL DEFAULT 0,
    voir_adresse    smallint NOT NULL DEFAULT 0
);

-- configuration: one row, read by name at the start; FrmPieces.vb updates incb.
CREATE TABLE configuration (
    id_config smallint PRIMARY KEY DEFAULT 1 CHECK (id_config = 1),
    gestcb    smallint NOT NULL DEFAULT 1,          -- vgGestCB: 1 = automatic barcodes
    incb      bigint NOT NULL DEFAULT 0,            -- last automatic barcode; ProchainCBPiece = incb + 1
    inpret    integer NOT NULL DEFAULT 0            -- last loan number; ComposeNum takes inpret + 1
);

-- utilisateurs: read by name at the start.
CREATE TABLE utilisateurs (
    login  text PRIMARY KEY,
    droits text,                                    -- 0/1 flags; 3rd = may create borrowers
    email  text                                     -- vgEmailUtil
);

INSERT INTO configuration (id_config, gestcb, incb, inpret) VALUES (1, 1, 0, 0);
-- A4 portrait, 3 x 8 labels of 70 x 37 mm (275 x 146 hundredths of an inch), Code 128.
INSERT INTO mod_cb VALUES ('A4 3X8 70X37', 1, 'CODE_128', 1, 0, 1, 0, 275, 146, 3, 8, 0, 0, 60,
                           2, 0, 1, 3, 0, 0);
INSERT INTO etats VALUES ('BON', 'Bon état', 1), ('HS', 'Hors service', 0);
