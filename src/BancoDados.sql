-- Tabelas e dados de exemplo do SincronizandoCombobox. Os ids das categorias vão de 1 a N:
-- o formulário transforma o índice da categoria escolhida no seu id.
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
    (3, 'Laticínios'),
    (4, 'Congelados');

-- A categoria 4 (Congelados) não tem produtos.
INSERT INTO produtos VALUES
    (1, 'Café', 1),
    (2, 'Chá', 1),
    (3, 'Suco de laranja', 1),
    (4, 'Mostarda', 2),
    (5, 'Ketchup', 2),
    (6, 'Queijo', 3),
    (7, 'Leite', 3),
    (8, 'Manteiga', 3);
