-- The menu database, ObneVexs.mdb, as SQL text: the build loads it into a new file beside the
-- executable. Yes/No fields hold -1 for Yes, as Access writes them; text compares and sorts
-- without regard to case, as in Access.

CREATE TABLE Options (optName TEXT COLLATE NOCASE, optValue TEXT COLLATE NOCASE);
INSERT INTO Options VALUES ('menuAddOnsName', 'Add On''s');
INSERT INTO Options VALUES ('menuGroupItemsName', 'Group Display');

-- GroupID 0-20 is the GroupMenu setting that switches the group on; Name is also the group's table.
CREATE TABLE AAGroups (GroupID INTEGER PRIMARY KEY, Name TEXT COLLATE NOCASE, SortOrder INTEGER,
  Display BOOLEAN, Redline BOOLEAN, MenuType TEXT COLLATE NOCASE);
INSERT INTO AAGroups VALUES (0, 'Drafting', 1, -1, -1, 'Standard');
INSERT INTO AAGroups VALUES (1, 'Roadway', 2, -1, 0, 'Standard');
INSERT INTO AAGroups VALUES (2, 'Traffic ITS', 3, -1, -1, 'Tree');
INSERT INTO AAGroups VALUES (3, 'Landscape and Environmental', 4, -1, 0, 'Standard');
INSERT INTO AAGroups VALUES (4, 'Survey', 5, 0, -1, 'Standard');

CREATE TABLE AddOns (Caption TEXT COLLATE NOCASE, MdlApp TEXT COLLATE NOCASE, Command TEXT COLLATE NOCASE,
  ShowInUstn BOOLEAN, ShowInRedline BOOLEAN);
INSERT INTO AddOns VALUES ('Cell Selector', 'cellsel', '', -1, 0);
INSERT INTO AddOns VALUES ('Level Manager', '', 'dialog levelmanager', -1, -1);
INSERT INTO AddOns VALUES ('Sheet Border', 'border', 'border place', -1, 0);
INSERT INTO AddOns VALUES ('Redline Notes', '', 'place note', 0, -1);

CREATE TABLE Help (Caption TEXT COLLATE NOCASE, URL TEXT COLLATE NOCASE);
INSERT INTO Help VALUES ('Menu Help', 'https://www.example.com/brinodex/menu-help.html');
INSERT INTO Help VALUES ('CAD Standards', 'https://www.example.com/brinodex/cad-standards.html');

-- Menu Name is the panel's table, or "<table>><panel>" for a panel below a tree group.
CREATE TABLE Workflows ([Menu Name] TEXT COLLATE NOCASE, [Workflow File] TEXT COLLATE NOCASE);
INSERT INTO Workflows VALUES ('Drafting', 'Workflows\Drafting.html');
INSERT INTO Workflows VALUES ('Traffic ITS>Striping', 'Workflows\Striping.html');

-- ParentID 0: the tabs (the Category of the last one names the "top used" button); ParentID 1:
-- the top used signs.
CREATE TABLE [Traffic Signing] (ID INTEGER PRIMARY KEY, ParentID INTEGER, Category TEXT COLLATE NOCASE,
  Cell TEXT COLLATE NOCASE);
INSERT INTO [Traffic Signing] VALUES (1, 0, 'Top Used', '');
INSERT INTO [Traffic Signing] VALUES (2, 1, '', 'R1-1');
INSERT INTO [Traffic Signing] VALUES (3, 1, '', 'R2-1');
INSERT INTO [Traffic Signing] VALUES (4, 1, '', 'W13-1');
INSERT INTO [Traffic Signing] VALUES (5, 1, '', 'C_R7-1');
INSERT INTO [Traffic Signing] VALUES (6, 1, '', 'D3-1');
INSERT INTO [Traffic Signing] VALUES (7, 1, '', 'M1-1');

-- One table per group. A row with no Command, Existing or Proposed is a folder (a tree node under a
-- Tree group, else a category button, a Type, a PICK LIST or a FILTER); a row with Existing or
-- Proposed is a command: its symbology key-ins, then its Command.

CREATE TABLE Drafting (MenuID INTEGER PRIMARY KEY, ParentID INTEGER, Caption TEXT COLLATE NOCASE,
  Command TEXT COLLATE NOCASE, Existing TEXT COLLATE NOCASE, Proposed TEXT COLLATE NOCASE,
  Cell TEXT COLLATE NOCASE, Argument TEXT COLLATE NOCASE);
INSERT INTO Drafting VALUES (1, 0, 'Lines', '', '', '', '', '');
INSERT INTO Drafting VALUES (10, 1, 'Centerline', 'place line', 'lv=EX_CENTERLINE;co=0;lc=4;wt=0', 'lv=CENTERLINE;co=3;lc=4;wt=1', '', '');
INSERT INTO Drafting VALUES (11, 1, 'Match Line', 'place line', 'lv=EX_MATCHLINE;co=0;lc=2;wt=1', 'lv=MATCHLINE;co=1;lc=2;wt=2', '', '');
INSERT INTO Drafting VALUES (12, 1, 'Detail Border', 'place shape', '', 'lv=BORDER;co=0;lc=0;wt=3', '', '');
INSERT INTO Drafting VALUES (2, 0, 'Text', '', '', '', '', '');
INSERT INTO Drafting VALUES (20, 2, 'FILTER', '', '', '', '', '');
INSERT INTO Drafting VALUES (21, 20, 'S', '', '', '', '', 'Standard text');
INSERT INTO Drafting VALUES (22, 20, 'T', '', '', '', '', 'Title text');
INSERT INTO Drafting VALUES (23, 20, '<hide>', '', '', '', '', '');
INSERT INTO Drafting VALUES (24, 20, '<hide>', '', '', '', '', '');
INSERT INTO Drafting VALUES (210, 21, '.07" 100% Standard', 'place text', 'lv=EX_TEXT;co=0;tx=0.07', 'lv=TEXT;co=3;tx=0.07', '', '');
INSERT INTO Drafting VALUES (211, 21, '.07" Note', 'place note', 'lv=EX_TEXT;co=0;tx=0.07', 'lv=TEXT;co=3;tx=0.07', '', '');
INSERT INTO Drafting VALUES (212, 21, 'BUILD STRING', 'place text', 'lv=EX_TEXT;co=0;tx=0.07', 'lv=TEXT;co=3;tx=0.07', '', '');
INSERT INTO Drafting VALUES (2120, 212, 'Size', '', '', '', '', '');
INSERT INTO Drafting VALUES (2121, 212, 'Label', '', '', '', '', '');
INSERT INTO Drafting VALUES (2122, 212, 'Station', '', '', '', '', '');
INSERT INTO Drafting VALUES (21200, 2120, '.07"', '', '', '', '', '');
INSERT INTO Drafting VALUES (21201, 2120, '.10"', '', '', '', '', '');
INSERT INTO Drafting VALUES (21202, 2120, 'User Defined', '', '', '', '', '');
INSERT INTO Drafting VALUES (21210, 2121, 'EDGE OF PAVEMENT', '', '', '', '', '');
INSERT INTO Drafting VALUES (21211, 2121, 'RIGHT OF WAY', '', '', '', '', '');
INSERT INTO Drafting VALUES (21212, 2121, 'User Defined', '', '', '', '', '');
INSERT INTO Drafting VALUES (21220, 2122, 'STA 10+00', '', '', '', '', '');
INSERT INTO Drafting VALUES (21221, 2122, 'STA 20+00', '', '', '', '', '');
INSERT INTO Drafting VALUES (220, 22, '.10" 100% Title', 'place text', 'lv=EX_TITLE;co=0;tx=0.10', 'lv=TITLE;co=3;tx=0.10', '', '');
INSERT INTO Drafting VALUES (221, 22, 'Dimension Line', 'dimension element', 'lv=EX_DIM;co=0', 'lv=DIM;co=3', '', '');
INSERT INTO Drafting VALUES (3, 0, 'Cells', '', '', '', '', '');
INSERT INTO Drafting VALUES (30, 3, 'CELL LIST (DRAFT_Symbols.cel)', 'place cell', 'lv=EX_SYMBOL;co=0', 'lv=SYMBOL;co=3', 'DR_', '');
INSERT INTO Drafting VALUES (4, 0, 'Patterns', '', '', '', '', '');
INSERT INTO Drafting VALUES (40, 4, 'Concrete Crosshatch', 'crosshatch icon', 'lv=EX_HATCH;co=0', 'lv=HATCH;co=3', '', '');
INSERT INTO Drafting VALUES (41, 4, 'Asphalt Pattern', 'pattern area icon', 'lv=EX_PATTERN;co=0', 'lv=PATTERN;co=3', 'ASPHALT', '');
INSERT INTO Drafting VALUES (5, 0, 'Revision Cloud', 'place cloud', '', 'lv=REVISION;co=1;wt=1', '', '');

CREATE TABLE Roadway (MenuID INTEGER PRIMARY KEY, ParentID INTEGER, Caption TEXT COLLATE NOCASE,
  Command TEXT COLLATE NOCASE, Existing TEXT COLLATE NOCASE, Proposed TEXT COLLATE NOCASE,
  Cell TEXT COLLATE NOCASE, Argument TEXT COLLATE NOCASE);
INSERT INTO Roadway VALUES (1, 0, 'Pavement', '', '', '', '', '');
INSERT INTO Roadway VALUES (10, 1, 'Edge of Pavement', 'place smartline', 'lv=EX_EOP;co=0;lc=0;wt=1', 'lv=EOP;co=3;lc=0;wt=2', '', '');
INSERT INTO Roadway VALUES (11, 1, 'Shoulder', 'place line', 'lv=EX_SHOULDER;co=0;lc=2;wt=0', 'lv=SHOULDER;co=3;lc=2;wt=1', '', '');
INSERT INTO Roadway VALUES (12, 1, '12 True Scale Arrow', 'place cell', '', 'lv=ARROW;co=3', 'ARROW12', '');
INSERT INTO Roadway VALUES (13, 1, '6 True Scale Arrow', 'place cell', '', 'lv=ARROW;co=3', 'ARROW6', '');
INSERT INTO Roadway VALUES (2, 0, 'Pipes', '', '', '', '', '');
INSERT INTO Roadway VALUES (20, 2, 'PICK LIST (Size)', '', '', '', '', '');
INSERT INTO Roadway VALUES (200, 20, '12 in', '', '', '', '', '');
INSERT INTO Roadway VALUES (201, 20, '18 in', '', '', '', '', '');
INSERT INTO Roadway VALUES (2000, 200, 'Pipe Outline 12 in', 'place line', 'lv=EX_PIPE;co=0;wt=1', 'lv=PIPE;co=3;wt=1', '', '');
INSERT INTO Roadway VALUES (2001, 200, 'Pipe Centerline 12 in', 'place line', 'lv=EX_PIPE_CL;co=0;lc=4', 'lv=PIPE_CL;co=3;lc=4', '', '');
INSERT INTO Roadway VALUES (2010, 201, 'Pipe Outline 18 in', 'place line', 'lv=EX_PIPE;co=0;wt=2', 'lv=PIPE;co=3;wt=2', '', '');
INSERT INTO Roadway VALUES (3, 0, 'Right of Way', 'place line', 'lv=EX_ROW;co=0;lc=5;wt=1', 'lv=ROW;co=5;lc=5;wt=2', '', '');

CREATE TABLE [Traffic ITS] (MenuID INTEGER PRIMARY KEY, ParentID INTEGER, Caption TEXT COLLATE NOCASE,
  Command TEXT COLLATE NOCASE, Existing TEXT COLLATE NOCASE, Proposed TEXT COLLATE NOCASE,
  Cell TEXT COLLATE NOCASE, Argument TEXT COLLATE NOCASE);
INSERT INTO [Traffic ITS] VALUES (1, 0, 'Signing', '', '', '', '', '');
INSERT INTO [Traffic ITS] VALUES (2, 0, 'Striping', '', '', '', '', '');
INSERT INTO [Traffic ITS] VALUES (20, 2, 'Longitudinal', '', '', '', '', '');
INSERT INTO [Traffic ITS] VALUES (21, 2, 'Transverse', '', '', '', '', '');
INSERT INTO [Traffic ITS] VALUES (200, 20, 'Edge Lines', '', '', '', '', '');
INSERT INTO [Traffic ITS] VALUES (201, 20, 'Lane Lines', '', '', '', '', '');
INSERT INTO [Traffic ITS] VALUES (2000, 200, '4 in Solid White', 'place line', 'lv=EX_STRIPE;co=0;wt=2', 'lv=STRIPE_WHITE;co=0;wt=2', '', '');
INSERT INTO [Traffic ITS] VALUES (2001, 200, '4 in Solid Yellow', 'place line', 'lv=EX_STRIPE;co=4;wt=2', 'lv=STRIPE_YELLOW;co=4;wt=2', '', '');
INSERT INTO [Traffic ITS] VALUES (2010, 201, '4 in Broken White', 'place line', 'lv=EX_STRIPE;co=0;lc=3;wt=2', 'lv=STRIPE_WHITE;co=0;lc=3;wt=2', '', '');
INSERT INTO [Traffic ITS] VALUES (210, 21, 'Crosswalks', '', '', '', '', '');
INSERT INTO [Traffic ITS] VALUES (211, 21, 'Stop Bars', '', '', '', '', '');
INSERT INTO [Traffic ITS] VALUES (2100, 210, 'Continental Crosswalk', 'place shape', '', 'lv=CROSSWALK;co=0;wt=1', '', '');
INSERT INTO [Traffic ITS] VALUES (2110, 211, '24 in Stop Bar', 'place line', 'lv=EX_STOPBAR;co=0;wt=6', 'lv=STOPBAR;co=0;wt=6', '', '');
INSERT INTO [Traffic ITS] VALUES (3, 0, 'ITS', '', '', '', '', '');
INSERT INTO [Traffic ITS] VALUES (30, 3, 'Cameras', '', '', '', '', '');
INSERT INTO [Traffic ITS] VALUES (31, 3, 'Conduit', '', '', '', '', '');
INSERT INTO [Traffic ITS] VALUES (300, 30, 'CCTV Pole', 'place cell', 'lv=EX_ITS;co=0', 'lv=ITS;co=2', 'ITS_CCTV', '');
INSERT INTO [Traffic ITS] VALUES (310, 31, '2 in Conduit', 'place line', 'lv=EX_CONDUIT;co=0;lc=2', 'lv=CONDUIT;co=2;lc=2', '', '');

CREATE TABLE [Landscape and Environmental] (MenuID INTEGER PRIMARY KEY, ParentID INTEGER, Caption TEXT COLLATE NOCASE,
  Command TEXT COLLATE NOCASE, Existing TEXT COLLATE NOCASE, Proposed TEXT COLLATE NOCASE,
  Cell TEXT COLLATE NOCASE, Argument TEXT COLLATE NOCASE);
INSERT INTO [Landscape and Environmental] VALUES (1, 0, 'Planting', '', '', '', '', '');
INSERT INTO [Landscape and Environmental] VALUES (10, 1, 'Deciduous Tree', 'place cell', '', 'lv=LS_PLANT;co=2', 'LS_TREE', '');
INSERT INTO [Landscape and Environmental] VALUES (11, 1, 'Shrub Bed', 'place shape', '', 'lv=LS_PLANT;co=2;lc=0', '', '');
INSERT INTO [Landscape and Environmental] VALUES (2, 0, 'Erosion Control', '', '', '', '', '');
INSERT INTO [Landscape and Environmental] VALUES (20, 2, 'Silt Fence', 'place line', '', 'lv=LS_SILT_FENCE;co=2;lc=3;wt=1', '', '');
INSERT INTO [Landscape and Environmental] VALUES (21, 2, 'Seeding Area', 'hatch icon', '', 'lv=LS_SEEDING;co=2', '', '');
INSERT INTO [Landscape and Environmental] VALUES (4, 0, 'Landscape Note', 'place note', '', 'lv=LS_NOTE;co=2;tx=0.07', '', '');
INSERT INTO [Landscape and Environmental] VALUES (50, 0, 'Boulders', '', '', '', '', '');
INSERT INTO [Landscape and Environmental] VALUES (500, 50, 'Boulder', 'place cell', '', 'lv=LS_BOULDER;co=8', 'LS_BOULDER', '');
INSERT INTO [Landscape and Environmental] VALUES (51, 0, 'Drainage Swales', '', '', '', '', '');
INSERT INTO [Landscape and Environmental] VALUES (510, 51, 'Swale Flow Line', 'place line', '', 'lv=LS_SWALE;co=1;lc=2', '', '');
INSERT INTO [Landscape and Environmental] VALUES (52, 0, 'Fencing', '', '', '', '', '');
INSERT INTO [Landscape and Environmental] VALUES (520, 52, 'Wood Fence', 'place line', '', 'lv=LS_FENCE;co=6;lc=0;wt=1', '', '');
INSERT INTO [Landscape and Environmental] VALUES (53, 0, 'Irrigation', '', '', '', '', '');
INSERT INTO [Landscape and Environmental] VALUES (530, 53, 'Irrigation Line', 'place line', '', 'lv=LS_IRRIGATION;co=1;lc=3', '', '');
INSERT INTO [Landscape and Environmental] VALUES (54, 0, 'Mulch', '', '', '', '', '');
INSERT INTO [Landscape and Environmental] VALUES (540, 54, 'Mulch Bed', 'pattern area icon', '', 'lv=LS_MULCH;co=6', 'MULCH', '');
INSERT INTO [Landscape and Environmental] VALUES (55, 0, 'Noise Walls', '', '', '', '', '');
INSERT INTO [Landscape and Environmental] VALUES (550, 55, 'Noise Wall', 'place line', '', 'lv=LS_NOISE_WALL;co=0;wt=3', '', '');
INSERT INTO [Landscape and Environmental] VALUES (56, 0, 'Retaining Walls', '', '', '', '', '');
INSERT INTO [Landscape and Environmental] VALUES (560, 56, 'Retaining Wall', 'place line', '', 'lv=LS_RET_WALL;co=0;wt=3', '', '');
INSERT INTO [Landscape and Environmental] VALUES (57, 0, 'Sod', '', '', '', '', '');
INSERT INTO [Landscape and Environmental] VALUES (570, 57, 'Sod Area', 'hatch icon', '', 'lv=LS_SOD;co=2', '', '');
INSERT INTO [Landscape and Environmental] VALUES (58, 0, 'Tree Protection', '', '', '', '', '');
INSERT INTO [Landscape and Environmental] VALUES (580, 58, 'Tree Protection Fence', 'place line', '', 'lv=LS_TREE_PROT;co=4;lc=3', '', '');
INSERT INTO [Landscape and Environmental] VALUES (59, 0, 'Wetlands', '', '', '', '', '');
INSERT INTO [Landscape and Environmental] VALUES (590, 59, 'Wetland Boundary', 'place line', '', 'lv=LS_WETLAND;co=1;lc=5;wt=1', '', '');

CREATE TABLE Survey (MenuID INTEGER PRIMARY KEY, ParentID INTEGER, Caption TEXT COLLATE NOCASE,
  Command TEXT COLLATE NOCASE, Existing TEXT COLLATE NOCASE, Proposed TEXT COLLATE NOCASE,
  Cell TEXT COLLATE NOCASE, Argument TEXT COLLATE NOCASE);
INSERT INTO Survey VALUES (1, 0, 'Control', '', '', '', '', '');
INSERT INTO Survey VALUES (10, 1, 'Control Point', 'place cell', 'lv=EX_CONTROL;co=0', 'lv=CONTROL;co=1', 'SV_CONTROL', '');
INSERT INTO Survey VALUES (11, 1, 'Baseline', 'place line', 'lv=EX_BASELINE;co=0;lc=4', 'lv=BASELINE;co=1;lc=4', '', '');
