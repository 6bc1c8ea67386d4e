-- Table Livros of Banco.mdb. Status: 1 active, 0 withdrawn.
CREATE TABLE Livros (
    Cod INTEGER PRIMARY KEY AUTOINCREMENT,
    Titulo TEXT,
    Autor TEXT,
    Editora TEXT,
    Ano TEXT,
    Aquisicao TEXT,
    Obs TEXT,
    Genero TEXT,
    Status INTEGER
);
