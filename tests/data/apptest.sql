-- The tests' own tables and procedures, in MariaDB's SQL, loaded by stubs/SqlServer/server.sh.
CREATE TABLE societati (
    cod INT PRIMARY KEY,
    denumire VARCHAR(100) NOT NULL,
    oras VARCHAR(50) NULL
);
INSERT INTO societati VALUES (1, 'Alfa SRL', 'Cluj'), (2, 'Beta SA', NULL), (3, 'O''Brien SRL', 'Iasi');

CREATE TABLE bonuri (
    nrbon BIGINT PRIMARY KEY,
    data DATETIME NOT NULL,
    pctvanzare VARCHAR(20) NOT NULL,
    total DECIMAL(12, 2) NOT NULL
);
INSERT INTO bonuri VALUES
    (1, '2020-03-01 10:00:00', 'PV1', 10.50),
    (2, '2020-03-05 12:30:00', 'PV1', 20.25),
    (3, '2020-03-06 09:15:00', 'PV2', 7.00);

DELIMITER //
CREATE PROCEDURE GEN_ZoomSocietati(IN denumireuser VARCHAR(50), IN usetatafiu INT, IN societatea VARCHAR(100),
                                   IN numecamp VARCHAR(50), IN valoarecamp VARCHAR(100), IN leguser INT)
BEGIN
    SELECT cod, denumire FROM societati WHERE denumire LIKE societatea ORDER BY cod;
END //

CREATE PROCEDURE bonuri_punct(IN pct VARCHAR(20), IN de_la DATETIME, IN nr_minim INT)
BEGIN
    SELECT nrbon, total FROM bonuri WHERE pctvanzare LIKE pct AND data >= de_la AND nrbon >= nr_minim ORDER BY nrbon;
END //

CREATE PROCEDURE total_bonuri(IN pct VARCHAR(20), OUT numar INT, OUT suma DECIMAL(12, 2))
BEGIN
    SELECT COUNT(*), COALESCE(SUM(total), 0) INTO numar, suma FROM bonuri WHERE pctvanzare = pct;
    SELECT nrbon FROM bonuri WHERE pctvanzare = pct ORDER BY nrbon;
END //
CREATE PROCEDURE bonuri_peste(IN pct VARCHAR(20), IN minim DECIMAL(10, 2))
BEGIN
    SELECT nrbon, total FROM bonuri WHERE pctvanzare LIKE pct AND total >= minim ORDER BY nrbon;
END //

CREATE PROCEDURE total_peste(IN minim DECIMAL(10, 2), OUT numar INT, OUT suma DECIMAL(12, 2))
BEGIN
    SELECT COUNT(*), COALESCE(SUM(total), 0) INTO numar, suma FROM bonuri WHERE total >= minim;
    SELECT nrbon FROM bonuri WHERE total >= minim ORDER BY nrbon;
END //

CREATE PROCEDURE suma_exacta(IN suma DECIMAL(12, 2), OUT inapoi DECIMAL(12, 2))
BEGIN
    SET inapoi = suma;
END //
DELIMITER ;
