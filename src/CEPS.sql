-- Schema of CEPS.accdb for the SQLite stand-in of stubs/OleDb, with a few addresses.
CREATE TABLE ceps (
    nu_cep LONG PRIMARY KEY, id_tipo_logr TEXT, te_descricao_cep TEXT, nm_bairro TEXT,
    nm_muni TEXT, sg_uf TEXT);

INSERT INTO ceps VALUES
    (01001000, 'Praça', 'da Sé', 'Sé', 'São Paulo', 'SP'),
    (20040020, 'Avenida', 'Rio Branco', 'Centro', 'Rio de Janeiro', 'RJ'),
    (30130010, 'Avenida', 'Afonso Pena', 'Centro', 'Belo Horizonte', 'MG'),
    (70040010, 'Setor', 'Bancário Sul', 'Asa Sul', 'Brasília', 'DF');
