-- The scores database that My.Settings.ScoresConnectionString and the MatchingEntities connection use.
CREATE DATABASE IF NOT EXISTS Scores;
CREATE TABLE IF NOT EXISTS Scores.MatchingGameScores (
    Name VARCHAR(19) NOT NULL,
    Score INT NOT NULL,
    PRIMARY KEY (Name, Score)
);
CREATE USER IF NOT EXISTS 'scoreuser'@'127.0.0.1' IDENTIFIED BY 'scores';
GRANT SELECT, INSERT ON Scores.* TO 'scoreuser'@'127.0.0.1';
