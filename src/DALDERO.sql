-- Schema of DALDERO.accdb for the SQLite stand-in of stubs/OleDb: every table and column that the
-- program reads or writes. Yes/No columns default to false, as in Access. Names declared COLLATE
-- NOCASE sort and compare as Access does (the stand-in gives NOCASE the program culture's order).
CREATE TABLE cadastro (
    id_cadastro INTEGER PRIMARY KEY AUTOINCREMENT,
    nm_nome TEXT COLLATE NOCASE, nm_nome_l TEXT, nm_mae TEXT, dt_nascimento DATE, nu_cpf TEXT,
    tx_endereco TEXT DEFAULT '', nu_numero TEXT DEFAULT '', tx_complemento TEXT DEFAULT '',
    nm_bairro TEXT DEFAULT '', nm_cidade TEXT DEFAULT '', sg_estado TEXT DEFAULT '', nu_cep TEXT,
    dt_cadastro DATE, dt_atualizacao DATE, tx_telefone TEXT, tx_email TEXT, cd_sexo LONG DEFAULT 0,
    nm_foto TEXT, fl_prece YESNO DEFAULT 0, fl_cura YESNO DEFAULT 0, fl_irradiacao YESNO DEFAULT 0);

CREATE TABLE tratamento (
    id_cadastro LONG, id_tratamento LONG,
    dt_tratamento DATE, dt_inicio_tratamento DATE, dt_nova_avaliacao DATE,
    fl_cirurgia YESNO DEFAULT 0, fl_cirurgia_dist YESNO DEFAULT 0, fl_energizacao YESNO DEFAULT 0,
    fl_corrente YESNO DEFAULT 0, num_cirurgia LONG, num_cirdist LONG, num_energizacao LONG,
    num_corrente LONG, nu_tratamento LONG, tx_sintomas TEXT, nm_medico TEXT,
    fl_ter YESNO DEFAULT 0, fl_qua YESNO DEFAULT 0, fl_qui YESNO DEFAULT 0,
    hr_ter DATE, hr_qua DATE, hr_qui DATE, dt_operacao DATE, hr_operacao DATE,
    PRIMARY KEY (id_cadastro, id_tratamento));

CREATE TABLE presenca (
    id_cadastro LONG, id_tratamento LONG, id_presenca LONG, dt_presenca DATE,
    fl_energizacao YESNO DEFAULT 0, fl_cirurgia YESNO DEFAULT 0, fl_corrente YESNO DEFAULT 0,
    fl_ombroamigo YESNO DEFAULT 0,
    PRIMARY KEY (id_cadastro, id_tratamento, id_presenca));

CREATE TABLE afinidade (id_afinidade INTEGER PRIMARY KEY AUTOINCREMENT, ds_afinidade TEXT);

CREATE TABLE desencarnados (
    id_cadastro LONG, id_desenc LONG, nm_nome TEXT, id_afinidade LONG, fl_listar YESNO DEFAULT 0,
    PRIMARY KEY (id_cadastro, id_desenc));

CREATE TABLE dependente (
    id_cadastro LONG, id_dependente LONG, nm_nome TEXT, id_afinidade LONG,
    fl_prece YESNO DEFAULT 0, fl_cura YESNO DEFAULT 0, fl_irradiacao YESNO DEFAULT 0,
    PRIMARY KEY (id_cadastro, id_dependente));

CREATE TABLE agenda (
    id_agenda INTEGER PRIMARY KEY AUTOINCREMENT, nm_nome TEXT, dt_agenda DATE,
    fl_comparecimento YESNO DEFAULT 0);

-- tp_usuario: 1 administrador, 0 usuário. tx_senha holds the password as Criptografar gives it.
CREATE TABLE usuario (nm_usuario TEXT PRIMARY KEY, tx_senha TEXT, tp_usuario LONG DEFAULT 0);

INSERT INTO afinidade (ds_afinidade) VALUES ('Pai'), ('Mãe'), ('Filho(a)'), ('Irmão(ã)'),
    ('Avô/Avó'), ('Cônjuge'), ('Amigo(a)'), ('Outro');

-- The administrator: user admin, password admin.
INSERT INTO usuario (nm_usuario, tx_senha, tp_usuario) VALUES ('admin', 'KUHYxjqhnH948maek8cSaQ==', 1);
