-- Schema of Xword2003.mdb (the tables of dsMELVOFEN), as SQLite.
CREATE TABLE Grid (gXword INTEGER PRIMARY KEY, gX INTEGER, gY INTEGER, gType INTEGER,
  gTitle VARCHAR(50), gPreamble TEXT, gName VARCHAR(50), gClues BIT NOT NULL DEFAULT 0,
  gSymmetry BIT NOT NULL DEFAULT 0, gScore BIT NOT NULL DEFAULT 0, gAlpha BIT NOT NULL DEFAULT 0,
  gIsFull BIT NOT NULL DEFAULT 0);
CREATE TABLE Clues (cXword INTEGER NOT NULL, cAD VARCHAR(1) NOT NULL, cNum INTEGER NOT NULL,
  cClue VARCHAR(255), cStart INTEGER, cLength INTEGER, PRIMARY KEY (cXword, cAD, cNum));
CREATE TABLE AlphaClues (cXword INTEGER NOT NULL, cLetter VARCHAR(1) NOT NULL,
  cNum INTEGER PRIMARY KEY AUTOINCREMENT, cClue VARCHAR(255), cStart INTEGER, cLength INTEGER,
  cAD VARCHAR(1));
CREATE TABLE Letters (lXword INTEGER NOT NULL, lY INTEGER NOT NULL, lX INTEGER NOT NULL,
  lLetter VARCHAR(1), lNum INTEGER, lBlock INTEGER, lSolved VARCHAR(1),
  lBlockShown BIT NOT NULL DEFAULT 0, lNumShown BIT NOT NULL DEFAULT 0, PRIMARY KEY (lXword, lY, lX));
CREATE TABLE Control (ID INTEGER PRIMARY KEY AUTOINCREMENT, sqSize INTEGER, LineColour INTEGER,
  BlockColour INTEGER, TextColour INTEGER, HighlightColour INTEGER, sqColour INTEGER,
  NextGrid INTEGER, HFont INTEGER, FontString VARCHAR(100));
-- Deleting a grid deletes its rows, as Access's cascading relationships do.
CREATE TRIGGER GridDelete AFTER DELETE ON Grid BEGIN
  DELETE FROM Letters WHERE lXword = OLD.gXword;
  DELETE FROM Clues WHERE cXword = OLD.gXword;
  DELETE FROM AlphaClues WHERE cXword = OLD.gXword;
END;
-- Black lines, red blocks, black text, orange highlight, white squares.
INSERT INTO Control (sqSize, LineColour, BlockColour, TextColour, HighlightColour, sqColour, NextGrid, HFont, FontString)
  VALUES (32, -16777216, -65536, -16777216, -23296, -1, 1, 0, 'Microsoft Sans Serif, 12,style=Regular');
