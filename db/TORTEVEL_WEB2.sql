-- The table that TORTEVEL_WEB2DataSetTableAdapter fills Report1's data from.
CREATE TABLE "TORTEVEL_WEB2DataSetTable" (
    "ProductID" integer NOT NULL,
    "Name" text
);
