CREATE TABLE usuarios (
    usuarioid INTEGER PRIMARY KEY AUTOINCREMENT,
    nome TEXT,
    cargo TEXT,
    senha TEXT
);

CREATE TABLE aplicacoes (
    aplicacaoid INTEGER PRIMARY KEY AUTOINCREMENT,
    nome TEXT,
    descricao TEXT
);
