-- Doctors' medicine requests, written by another part of the hospital system.
CREATE TABLE MEDICINE_REQUEST (
    NRN_SLNO INTEGER PRIMARY KEY,
    NRD_DATE DATETIME NOT NULL,
    NRC_DOCODE TEXT,
    DOC_NAME TEXT,
    NRC_GENERIC_DESC TEXT,
    NRC_CMCODE TEXT,
    NRC_DESC TEXT,
    NRC_SUBBRAND TEXT,          -- sub brand: the item code
    NRC_SUBBRAND_NAME TEXT,
    NRC_MANUFACTURER TEXT,
    NRC_MFCODE TEXT,
    NRC_SUPPLIER TEXT,
    NRC_SUCODE TEXT,
    NRC_PHARMACOLOGYDETL TEXT,
    NRC_REMARKS TEXT,
    NRC_STATUS TEXT,            -- NULL new, Y approved, P kept pending, N rejected
    NRC_CANCEL TEXT             -- Y when rejected
);

CREATE TABLE HOSPITAL_SETTINGS (
    HS_HMSPATH TEXT             -- the hospital system's address, where its reports are served
);

-- '/' is this site, where the report stand-in is served; point it at the hospital system's address.
INSERT INTO HOSPITAL_SETTINGS (HS_HMSPATH) VALUES ('/');
