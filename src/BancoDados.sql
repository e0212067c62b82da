-- Tabelas e dados de exemplo do SincronizandoCombobox. Os ids das categorias têm uma lacuna
-- (não há a 3), como depois de apagar uma categoria: o formulário usa o id da categoria escolhida.
DROP TABLE IF EXISTS produtos;
DROP TABLE IF EXISTS categorias;

CREATE TABLE categorias (
    categoriaid integer PRIMARY KEY,
    nome varchar(50) NOT NULL
);

CREATE TABLE produtos (
    produtoid integer PRIMARY KEY,
    nome varchar(50) NOT NULL,
    categoriaid integer NOT NULL REFERENCES categorias
);

INSERT INTO categorias VALUES
    (1, 'Bebidas'),
    (2, 'Condimentos'),
    (4, 'Laticínios'),
    (5, 'Congelados');

-- A categoria 5 (Congelados) não tem produtos.
INSERT INTO produtos VALUES
    (1, 'Café', 1),
    (2, 'Chá', 1),
    (3, 'Suco de laranja', 1),
    (4, 'Mostarda', 2),
    (5, 'Ketchup', 2),
    (6, 'Queijo', 4),
    (7, 'Leite', 4),
    (8, 'Manteiga', 4);
