-- play.dat: the empty play file the play editor copies for a new play (PlayInfo and Stage1..Stage10).
BEGIN;
CREATE TABLE [PlayInfo] (
  [PlayName] TEXT COLLATE NOCASE,
  [NumStages] INT DEFAULT 0
);
CREATE TABLE [Stage1] (
  [PGLoc] INT DEFAULT 0,
  [SGLoc] INT DEFAULT 0,
  [SFLoc] INT DEFAULT 0,
  [PFLoc] INT DEFAULT 0,
  [CLoc] INT DEFAULT 0,
  [Action] INT DEFAULT 0,
  [Receiver] INT DEFAULT 0
);
CREATE TABLE [Stage2] (
  [PGLoc] INT DEFAULT 0,
  [SGLoc] INT DEFAULT 0,
  [SFLoc] INT DEFAULT 0,
  [PFLoc] INT DEFAULT 0,
  [CLoc] INT DEFAULT 0,
  [Action] INT DEFAULT 0,
  [Receiver] INT DEFAULT 0
);
CREATE TABLE [Stage3] (
  [PGLoc] INT DEFAULT 0,
  [SGLoc] INT DEFAULT 0,
  [SFLoc] INT DEFAULT 0,
  [PFLoc] INT DEFAULT 0,
  [CLoc] INT DEFAULT 0,
  [Action] INT DEFAULT 0,
  [Receiver] INT DEFAULT 0
);
CREATE TABLE [Stage4] (
  [PGLoc] INT DEFAULT 0,
  [SGLoc] INT DEFAULT 0,
  [SFLoc] INT DEFAULT 0,
  [PFLoc] INT DEFAULT 0,
  [CLoc] INT DEFAULT 0,
  [Action] INT DEFAULT 0,
  [Receiver] INT DEFAULT 0
);
CREATE TABLE [Stage5] (
  [PGLoc] INT DEFAULT 0,
  [SGLoc] INT DEFAULT 0,
  [SFLoc] INT DEFAULT 0,
  [PFLoc] INT DEFAULT 0,
  [CLoc] INT DEFAULT 0,
  [Action] INT DEFAULT 0,
  [Receiver] INT DEFAULT 0
);
CREATE TABLE [Stage6] (
  [PGLoc] INT DEFAULT 0,
  [SGLoc] INT DEFAULT 0,
  [SFLoc] INT DEFAULT 0,
  [PFLoc] INT DEFAULT 0,
  [CLoc] INT DEFAULT 0,
  [Action] INT DEFAULT 0,
  [Receiver] INT DEFAULT 0
);
CREATE TABLE [Stage7] (
  [PGLoc] INT DEFAULT 0,
  [SGLoc] INT DEFAULT 0,
  [SFLoc] INT DEFAULT 0,
  [PFLoc] INT DEFAULT 0,
  [CLoc] INT DEFAULT 0,
  [Action] INT DEFAULT 0,
  [Receiver] INT DEFAULT 0
);
CREATE TABLE [Stage8] (
  [PGLoc] INT DEFAULT 0,
  [SGLoc] INT DEFAULT 0,
  [SFLoc] INT DEFAULT 0,
  [PFLoc] INT DEFAULT 0,
  [CLoc] INT DEFAULT 0,
  [Action] INT DEFAULT 0,
  [Receiver] INT DEFAULT 0
);
CREATE TABLE [Stage9] (
  [PGLoc] INT DEFAULT 0,
  [SGLoc] INT DEFAULT 0,
  [SFLoc] INT DEFAULT 0,
  [PFLoc] INT DEFAULT 0,
  [CLoc] INT DEFAULT 0,
  [Action] INT DEFAULT 0,
  [Receiver] INT DEFAULT 0
);
CREATE TABLE [Stage10] (
  [PGLoc] INT DEFAULT 0,
  [SGLoc] INT DEFAULT 0,
  [SFLoc] INT DEFAULT 0,
  [PFLoc] INT DEFAULT 0,
  [CLoc] INT DEFAULT 0,
  [Action] INT DEFAULT 0,
  [Receiver] INT DEFAULT 0
);
COMMIT;
