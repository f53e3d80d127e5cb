-- The restaurant module's own tables, views and functions (PostgreSQL).
CREATE SCHEMA IF NOT EXISTS dbo;
CREATE FUNCTION len(text) RETURNS int AS 'SELECT length(rtrim($1))' LANGUAGE sql IMMUTABLE;
CREATE FUNCTION getdate() RETURNS timestamp AS 'SELECT localtimestamp' LANGUAGE sql STABLE;

CREATE TABLE rstRestaurant (
    ID uuid PRIMARY KEY, Code varchar(20) NOT NULL, NameA varchar(100), NameE varchar(100),
    Branch_ID uuid, CostCenter_ID uuid, Remarks varchar(500));
CREATE TABLE rstSection (
    ID uuid PRIMARY KEY, Code varchar(20), NameA varchar(100), NameE varchar(100),
    rstRestaurant_ID uuid REFERENCES rstRestaurant (ID), CostCenter_ID uuid, Remarks varchar(500));
CREATE TABLE rstTable (
    ID uuid PRIMARY KEY, Code varchar(20), rstSection_ID uuid REFERENCES rstSection (ID),
    PersonNo int, MaxPersonNo int, CurrentPersonNo int, Status int, StatusTime timestamp, Remarks varchar(500));
CREATE TABLE rstTableActionType (
    ID uuid PRIMARY KEY, Code varchar(20), NameA varchar(100) NOT NULL, NameE varchar(100),
    ActionCat int NOT NULL, ActionColor int, EndActionRequestColor int, Remarks varchar(500));
CREATE SEQUENCE rstChief_Code;
CREATE TABLE rstChief (
    ID uuid PRIMARY KEY, Code varchar(20) NOT NULL DEFAULT nextval('rstChief_Code')::text,
    NameA varchar(100), NameE varchar(100), Remarks varchar(500));
CREATE SEQUENCE rstTableAction_Code;
CREATE TABLE rstTableAction (
    ID uuid PRIMARY KEY, Code varchar(20) NOT NULL DEFAULT nextval('rstTableAction_Code')::text,
    rstTable_ID uuid REFERENCES rstTable (ID), rstTableActionType_ID uuid REFERENCES rstTableActionType (ID),
    AgentAcc_ID uuid, Mr varchar(100),
    RequestDate timestamp, RequestTime timestamp, RequestRemarks varchar(500),
    StartDate timestamp, StartTime timestamp, ActionDuration timestamp, StartRemarks varchar(500),
    RequestEndDate timestamp, RequestEndTime timestamp, RequestEndRemarks varchar(500),
    EndDate timestamp, EndTime timestamp, EndRemarks varchar(500),
    Remarks varchar(500), SeLevel int, EditDate timestamp NOT NULL DEFAULT localtimestamp);
CREATE TABLE rstTableActionExtraTable (
    ID uuid PRIMARY KEY, rstTableAction_ID uuid NOT NULL REFERENCES rstTableAction (ID) ON DELETE CASCADE,
    rstTable_ID uuid REFERENCES rstTable (ID), StartDateTime timestamp, EndDateTime timestamp);

CREATE VIEW vrrstRestaurant AS
    SELECT ID AS rstrID, Code AS rstrCode, NameA AS rstrNameA, NameE AS rstrNameE, Branch_ID AS rstrBranch_ID,
           CostCenter_ID AS rstrCostCenter_ID, Remarks AS rstrRemarks, coalesce(NameA, NameE) AS rstrNameAE
    FROM rstRestaurant;
CREATE VIEW vrstRestaurant AS SELECT * FROM vrrstRestaurant;
CREATE VIEW vrrstSection AS
    SELECT ID AS rstsID, Code AS rstsCode, NameA AS rstsNameA, NameE AS rstsNameE, rstRestaurant_ID AS rstsrstRestaurant_ID,
           CostCenter_ID AS rstsCostCenter_ID, Remarks AS rstsRemarks, coalesce(NameA, NameE) AS rstsNameAE
    FROM rstSection;
CREATE VIEW vrstSection AS SELECT * FROM vrrstSection;
CREATE VIEW vrrstTable AS
    SELECT T.ID AS rsttID, T.Code AS rsttCode, T.rstSection_ID AS rsttrstSection_ID, S.rstRestaurant_ID AS rstsrstRestaurant_ID,
           T.PersonNo AS rsttPersonNo, T.MaxPersonNo AS rsttMaxPersonNo, T.CurrentPersonNo AS rsttCurrentPersonNo,
           T.Status AS rsttStatus, T.StatusTime AS rsttStatusTime, T.Remarks AS rsttRemarks
    FROM rstTable T LEFT JOIN rstSection S ON S.ID = T.rstSection_ID;
-- The lookup of all tables shows its 2nd, 5th and 8th columns: restaurant, section, table.
CREATE VIEW vrstTableInfo AS
    SELECT T.ID AS rstTable_ID, coalesce(R.NameA, R.NameE) AS rstrNameAE, R.ID AS rstrID, S.ID AS rstsID, coalesce(S.NameA, S.NameE) AS rstsNameAE,
           R.Code AS rstrCode, S.Code AS rstsCode, T.Code AS rsttCode
    FROM rstTable T LEFT JOIN rstSection S ON S.ID = T.rstSection_ID LEFT JOIN rstRestaurant R ON R.ID = S.rstRestaurant_ID;
CREATE VIEW vrrstTableActionType AS
    SELECT ID AS TATID, Code AS TATCode, NameA AS TATNameA, NameE AS TATNameE, coalesce(NameA, NameE) AS TATNameAE,
           ActionCat AS TATActionCat, ActionColor AS TATActionColor, EndActionRequestColor AS TATEndActionRequestColor, Remarks AS TATRemarks
    FROM rstTableActionType;
CREATE VIEW vrstTableActionType AS SELECT * FROM vrrstTableActionType;
CREATE VIEW vrrstChief AS
    SELECT ID AS rstcID, Code AS rstcCode, NameA AS rstcNameA, NameE AS rstcNameE, Remarks AS rstcRemarks FROM rstChief;
CREATE VIEW vrrstTableAction AS
    SELECT ID AS TAID, Code AS TACode, rstTable_ID AS TArstTable_ID, rstTableActionType_ID AS TAActionType_ID,
           AgentAcc_ID AS TAAgentAcc_ID, Mr AS TAMr,
           RequestDate AS TARequestDate, RequestTime AS TARequestTime, RequestRemarks AS TARequestRemarks,
           StartDate AS TAStartDate, StartTime AS TAStartTime, ActionDuration AS TAActionDuration, StartRemarks AS TAStartRemarks,
           RequestEndDate AS TARequestEndDate, RequestEndTime AS TARequestEndTime, RequestEndRemarks AS TARequestEndRemarks,
           EndDate AS TAEndDate, EndTime AS TAEndTime, EndRemarks AS TAEndRemarks, Remarks AS TARemarks, SeLevel,
           EditDate AS TAEditDate, EditDate AS TAEditTime, coalesce(StartTime, RequestTime) AS TAActionTime,
           timestamp '1900-01-01' + (coalesce(EndTime, localtimestamp) - StartTime) AS TADuration
    FROM rstTableAction;
-- The rows of the table action processing grid: each action with its table's restaurant and section.
CREATE VIEW vrrstTableActionInfo AS
    SELECT TA.*, T.* FROM vrrstTableAction TA LEFT JOIN vrstTableInfo T ON (TA.TArstTable_ID = T.rstTable_ID);
CREATE VIEW vrrstTableActionExtraTable AS
    SELECT E.ID AS TAETID, E.rstTableAction_ID, E.rstTable_ID AS TAETrstTable_ID,
           E.StartDateTime AS TAETStartDate, E.StartDateTime AS TAETStartTime, E.EndDateTime AS TAETEndDate, E.EndDateTime AS TAETEndTime
    FROM rstTableActionExtraTable E;

-- The tree's levels below the root: restaurants, sections, tables.
CREATE FUNCTION dbo.fnrBuildingTreeLevelCount() RETURNS int AS 'SELECT 3' LANGUAGE sql IMMUTABLE;

-- Every item of the tree with its parent, in the tree's order (ItemType: 0 restaurant, 1 section, 2 table).
CREATE VIEW vrstRestaurantTreeItem AS
    SELECT R.ID, coalesce(R.Code || ' - ', '') || coalesce(R.NameA, R.NameE, '') AS NameA, coalesce(R.Code || ' - ', '') || coalesce(R.NameE, R.NameA, '') AS NameE,
           0 AS ItemType, NULL::uuid AS Parent_ID, R.Code AS Code1, ''::varchar AS Code2, ''::varchar AS Code3
    FROM rstRestaurant R
    UNION ALL
    SELECT S.ID, coalesce(S.Code || ' - ', '') || coalesce(S.NameA, S.NameE, ''), coalesce(S.Code || ' - ', '') || coalesce(S.NameE, S.NameA, ''),
           1, S.rstRestaurant_ID, R.Code, S.Code, ''
    FROM rstSection S JOIN rstRestaurant R ON R.ID = S.rstRestaurant_ID
    UNION ALL
    SELECT T.ID, coalesce(T.Code, ''), coalesce(T.Code, ''), 2, T.rstSection_ID, R.Code, S.Code, T.Code
    FROM rstTable T JOIN rstSection S ON S.ID = T.rstSection_ID JOIN rstRestaurant R ON R.ID = S.rstRestaurant_ID;

-- The children of an item (the restaurants for NULL), in the column order the tree reads:
-- ID, Name, HasChild, ItemType, Parent_ID.
CREATE FUNCTION sprRestaurantTreeLoad(pID uuid, pIsEnglish boolean)
RETURNS TABLE (ID uuid, Name text, HasChild int, ItemType int, Parent_ID uuid) AS $$
    SELECT I.ID, CASE WHEN pIsEnglish THEN I.NameE ELSE I.NameA END,
           (SELECT count(*)::int FROM vrstRestaurantTreeItem C WHERE C.Parent_ID = I.ID), I.ItemType, I.Parent_ID
    FROM vrstRestaurantTreeItem I
    WHERE I.Parent_ID IS NOT DISTINCT FROM pID
    ORDER BY len(I.Code1), I.Code1, len(I.Code2), I.Code2, len(I.Code3), I.Code3;
$$ LANGUAGE sql STABLE;

-- The path (IDs from the restaurant down) to the item found: for a search, the next item after
-- pPreviousMatch (or before it, searching up) whose name holds pText; for a locate, pPreviousMatch itself.
CREATE FUNCTION sprRestaurantTreeFind(pText text, pPreviousMatch uuid, pSearchUp boolean, pIsEnglish boolean, pLocate boolean)
RETURNS TABLE (ID uuid, Level int) AS $$
    WITH RECURSIVE Ordered AS (
        SELECT I.*, row_number() OVER (ORDER BY len(I.Code1), I.Code1, len(I.Code2), I.Code2, len(I.Code3), I.Code3) AS Position
        FROM vrstRestaurantTreeItem I),
    Found AS (
        SELECT O.ID, O.Parent_ID FROM Ordered O
        WHERE CASE WHEN pLocate THEN O.ID = pPreviousMatch
                   ELSE (CASE WHEN pIsEnglish THEN O.NameE ELSE O.NameA END) ILIKE '%' || pText || '%'
                        AND (pPreviousMatch IS NULL OR CASE WHEN pSearchUp
                             THEN O.Position < (SELECT P.Position FROM Ordered P WHERE P.ID = pPreviousMatch)
                             ELSE O.Position > (SELECT P.Position FROM Ordered P WHERE P.ID = pPreviousMatch) END) END
        ORDER BY CASE WHEN pSearchUp THEN -O.Position ELSE O.Position END
        LIMIT 1),
    Path AS (
        SELECT F.ID, F.Parent_ID, 0 AS Depth FROM Found F
        UNION ALL
        SELECT I.ID, I.Parent_ID, P.Depth + 1 FROM Path P JOIN vrstRestaurantTreeItem I ON I.ID = P.Parent_ID)
    SELECT P.ID, (SELECT max(Depth) FROM Path) - P.Depth + 1 FROM Path P ORDER BY P.Depth DESC;
$$ LANGUAGE sql STABLE;

-- Saves a table action handed over as one JSON row: its ID and the columns the card writes
-- (by their names in rstTableAction).
CREATE FUNCTION spRSTTableActionSave(pRow json) RETURNS TABLE (ID uuid) AS $$
    INSERT INTO rstTableAction AS A (ID, rstTable_ID, rstTableActionType_ID, AgentAcc_ID, Mr,
        RequestDate, RequestTime, RequestRemarks, StartDate, StartTime, ActionDuration, StartRemarks,
        RequestEndDate, RequestEndTime, RequestEndRemarks, EndDate, EndTime, EndRemarks, Remarks, SeLevel)
    SELECT (pRow->>'id')::uuid, (pRow->>'rsttable_id')::uuid, (pRow->>'rsttableactiontype_id')::uuid,
        (pRow->>'agentacc_id')::uuid, pRow->>'mr',
        (pRow->>'requestdate')::timestamp, (pRow->>'requesttime')::timestamp, pRow->>'requestremarks',
        (pRow->>'startdate')::timestamp, (pRow->>'starttime')::timestamp, (pRow->>'actionduration')::timestamp, pRow->>'startremarks',
        (pRow->>'requestenddate')::timestamp, (pRow->>'requestendtime')::timestamp, pRow->>'requestendremarks',
        (pRow->>'enddate')::timestamp, (pRow->>'endtime')::timestamp, pRow->>'endremarks', pRow->>'remarks', (pRow->>'selevel')::int
    ON CONFLICT (ID) DO UPDATE SET
        Mr = EXCLUDED.Mr, AgentAcc_ID = EXCLUDED.AgentAcc_ID,
        RequestDate = EXCLUDED.RequestDate, RequestTime = EXCLUDED.RequestTime, RequestRemarks = EXCLUDED.RequestRemarks,
        StartTime = EXCLUDED.StartTime, ActionDuration = EXCLUDED.ActionDuration, StartRemarks = EXCLUDED.StartRemarks,
        RequestEndDate = EXCLUDED.RequestEndDate, RequestEndTime = EXCLUDED.RequestEndTime, RequestEndRemarks = EXCLUDED.RequestEndRemarks,
        EndDate = EXCLUDED.EndDate, EndTime = EXCLUDED.EndTime, EndRemarks = EXCLUDED.EndRemarks,
        Remarks = EXCLUDED.Remarks, SeLevel = coalesce(EXCLUDED.SeLevel, A.SeLevel), EditDate = localtimestamp
    RETURNING A.ID;
$$ LANGUAGE sql;

-- The row a table action's label prints.
CREATE FUNCTION sprrstTableActionForLabelDesigner(pID uuid)
RETURNS TABLE (Code varchar, Restaurant varchar, Section varchar, TableCode varchar, ActionType varchar, Mr varchar, StartTime timestamp) AS $$
    SELECT A.Code, I.rstrNameAE, I.rstsNameAE, I.rsttCode, T.NameA, A.Mr, A.StartTime
    FROM rstTableAction A LEFT JOIN vrstTableInfo I ON I.rstTable_ID = A.rstTable_ID
         LEFT JOIN rstTableActionType T ON T.ID = A.rstTableActionType_ID
    WHERE A.ID = pID;
$$ LANGUAGE sql STABLE;

-- The table actions that pass the processing form's filters, taken in the order of its arguments.
-- An empty filter (NULL or '') matches every action. A date filter compares the day, a time filter
-- the time of day, a duration filter the span (a duration is kept as 1900-01-01 plus the span).
-- Security levels and action types come as comma-separated lists.
CREATE FUNCTION sprHandleTableAction(pFromCode text, pToCode text,
    pFromEditDate timestamp, pToEditDate timestamp, pFromEditTime timestamp, pToEditTime timestamp,
    pTable_ID uuid, pColor bigint,
    pFromActionDate timestamp, pToActionDate timestamp, pFromActionTime timestamp, pToActionTime timestamp,
    pFromDuration timestamp, pToDuration timestamp, pSeLevels text, pActionTypes text, pRemarks text)
RETURNS SETOF vrrstTableActionInfo AS $$
    SELECT A.* FROM vrrstTableActionInfo A LEFT JOIN rstTableActionType T ON T.ID = A.TAActionType_ID
    WHERE (coalesce(pFromCode, '') = '' OR (len(A.TACode), A.TACode) >= (len(pFromCode), pFromCode))
      AND (coalesce(pToCode, '') = '' OR (len(A.TACode), A.TACode) <= (len(pToCode), pToCode))
      AND (pFromEditDate IS NULL OR A.TAEditDate::date >= pFromEditDate::date)
      AND (pToEditDate IS NULL OR A.TAEditDate::date <= pToEditDate::date)
      AND (pFromEditTime IS NULL OR A.TAEditTime::time >= pFromEditTime::time)
      AND (pToEditTime IS NULL OR A.TAEditTime::time <= pToEditTime::time)
      AND (pTable_ID IS NULL OR A.TArstTable_ID = pTable_ID)
      AND (pColor IS NULL OR T.ActionColor = pColor)
      AND (pFromActionDate IS NULL OR A.TAActionTime::date >= pFromActionDate::date)
      AND (pToActionDate IS NULL OR A.TAActionTime::date <= pToActionDate::date)
      AND (pFromActionTime IS NULL OR A.TAActionTime::time >= pFromActionTime::time)
      AND (pToActionTime IS NULL OR A.TAActionTime::time <= pToActionTime::time)
      AND (pFromDuration IS NULL OR A.TADuration - timestamp '1900-01-01' >= pFromDuration::time - time '00:00')
      AND (pToDuration IS NULL OR A.TADuration - timestamp '1900-01-01' <= pToDuration::time - time '00:00')
      AND (coalesce(pSeLevels, '') = '' OR A.SeLevel::text = ANY (string_to_array(pSeLevels, ',')))
      AND (coalesce(pActionTypes, '') = '' OR A.TAActionType_ID::text = ANY (string_to_array(pActionTypes, ',')))
      AND (coalesce(pRemarks, '') = '' OR A.TARemarks ILIKE '%' || pRemarks || '%')
    ORDER BY len(A.TACode), A.TACode;
$$ LANGUAGE sql STABLE;
