-- The example's tables and procedures, in MariaDB's SQL, loaded by stubs/SqlServer/server.sh.
CREATE TABLE societati (cod INT PRIMARY KEY, denumire VARCHAR(100) NOT NULL);
INSERT INTO societati VALUES (1, 'Alfa SRL'), (2, 'Beta SA'), (3, 'Gama SRL');

CREATE TABLE bonuri (nrbon BIGINT PRIMARY KEY, data DATETIME NOT NULL, pctvanzare VARCHAR(20) NOT NULL, total DECIMAL(12, 2) NOT NULL);
INSERT INTO bonuri VALUES (1, '2020-03-01 10:00:00', 'PV1', 1250.00), (2, '2020-03-05 12:30:00', 'PV1', 99.90),
                          (3, '2020-03-06 09:15:00', 'PV2', 15.00);

DELIMITER //
CREATE PROCEDURE GEN_ZoomSocietati(IN denumireuser VARCHAR(50), IN usetatafiu INT, IN societatea VARCHAR(100),
                                   IN numecamp VARCHAR(50), IN valoarecamp VARCHAR(100), IN leguser INT)
BEGIN
    SELECT cod, denumire FROM societati WHERE denumire LIKE societatea ORDER BY cod;
END //

CREATE PROCEDURE bonuri_punct(IN pct VARCHAR(20), IN de_la DATETIME)
BEGIN
    SELECT nrbon, data, total FROM bonuri WHERE pctvanzare = pct AND data >= de_la ORDER BY nrbon;
END //
DELIMITER ;
