''' <summary>Rows that the tests store: a patient with coded fields, passport details, a photo and insurances.</summary>
Public Module TestData

    ''' <summary>The fields that opening the patient fills, by control id.</summary>
    Public ReadOnly StoredPatientFields As New Dictionary(Of String, String) From {
        {"txtRegDate", "15/01/2020"}, {"txtFirstName", "Amina"}, {"txtSurname", "Khan"}, {"txtDOB", "20/04/1985"},
        {"txtAdd1", "Villa 5"}, {"txtAdd3", "Street 9"}, {"txtAdd4", "Jumeirah"}, {"txtDistEmirates", "Jumeirah"},
        {"txtMobile", "0501234567"}, {"txtHomePhone", "042223333"}, {"txtWorkPhone", "046667777"}, {"txtPrPhone", "046667777"},
        {"txtFax", "044445555"}, {"txtCity", "Dubai"}, {"hidCity", "R1"}, {"txtEmiratesID", "784-1985"},
        {"txtNationality", "Emirati"}, {"hidNationality", "AE"}, {"txtEmail", "amina@example.com"}, {"txtLangSpoken", "Arabic"},
        {"txtSourceInfo", "Newspaper"}, {"hidSourceInfo", "SI1"}, {"txtReligion", "Islam"}, {"hidReligion", "RL1"},
        {"txtOccupation", "Engineer"}, {"hidOccupation", "OC1"}, {"txtRelativeName", "Omar"}, {"txtRelation", "Brother"},
        {"hidRelation", "KR1"}, {"txtWorkPlace", "Office Tower"}, {"txtPrAdd1", "PO Box 1"}, {"txtPrAdd3", "Deira"},
        {"txtOrganisation", "Acme Trading"}, {"hidOrganisation", "OG1"}, {"txtMaritalStatus", "Married"}, {"hidMaritalStatus", "MS1"},
        {"txtBloodGroup", "O+"}, {"hidBloodGroup", "BG1"}, {"cmbtitle", "2"}, {"cmbGender", "F"},
        {"txtFNationality", "Indian"}, {"txtPassportNo", "P1234567"}, {"txtIssuedPlace", "Mumbai"}, {"txtIssuedDate", "01/02/2018"},
        {"txtExpDate", "31/01/2028"}, {"txtFDocNo", "D-77"}, {"txtIssuedDetails", "Visa"}, {"txtDocIssuedDate", "01/03/2019"},
        {"txtDocExpDate", "01/03/2027"}, {"txtFRemarks", "Resident"}}

    ''' <summary>Stores patient PtNo with two insurances valid until next year and one that has expired.</summary>
    Public Sub StorePatient(ByVal Site As SiteFixture, ByVal PtNo As String)
        ' Only the year is computed: the two current insurances end in next year, so they stay
        ' valid and listed whenever the tests run, while the third keeps a fixed end that has
        ' passed and drops out of the grid.
        Dim NextYear As String = (Date.Today.Year + 1).ToString
        ' Master rows use INSERT OR IGNORE because every test calls this on the one shared
        ' database, but the patient rows are plain inserts, so each PtNo can be stored once and
        ' each test needs its own number; @p0 is PtNo and @p1 the year. Columns map to the form
        ' unevenly: PtMiddleName fills the surname box, PTC_LOADD2 fills both txtAdd4 and
        ' txtDistEmirates, PTC_PRADD2 fills txtWorkPlace, and PRPHONE fills both the work and PR
        ' phone boxes, as StoredPatientFields expects. Only the first insurance has a TPA code and
        ' id, which the view tests rely on.
        Site.Sql("INSERT OR IGNORE INTO Region VALUES ('R1', 'Dubai'); INSERT OR IGNORE INTO Religion VALUES ('RL1', 'Islam');
            INSERT OR IGNORE INTO Occupation VALUES ('OC1', 'Engineer'); INSERT OR IGNORE INTO Relation VALUES ('KR1', 'Brother');
            INSERT OR IGNORE INTO MaritalStatus VALUES ('MS1', 'Married'); INSERT OR IGNORE INTO BloodGroup VALUES ('BG1', 'O+');
            INSERT OR IGNORE INTO SourceOfInformation VALUES ('SI1', 'Newspaper');
            INSERT INTO Patient (PT_NO, PTD_DATE, PT_CODE, SalutationCode, PTC_PTNAME, PtMiddleName, PTC_SEX, PTD_DOB, PTC_MOBILE,
                PTC_LOPHONE, PTC_LOADD1, PTC_LOADD2, PTC_LOADD3, FAX, REGIONCODE, PTC_CIVILCARDNO, PTC_EMAIL, PTC_NATIONALITY,
                NATIONALCODE, PTC_LANGUAGE, SOURCEINFOCODE, RELIGIONCODE, NextOfKin, RELATIONCODE, OccupationCode, PTC_PRADD1,
                PTC_PRADD2, PTC_PRADD3, MaritalCode, BLOODGROUPCODE, PRPHONE, ORGANISATIONCODE, PatientPhoto)
            VALUES (@p0, '2020-01-15', 'GEN', '2', 'Amina', 'Khan', 'F', '1985-04-20', '0501234567', '042223333', 'Villa 5',
                'Jumeirah', 'Street 9', '044445555', 'R1', '784-1985', 'amina@example.com', 'Emirati', 'AE', 'Arabic', 'SI1', 'RL1',
                'Omar', 'KR1', 'OC1', 'PO Box 1', 'Office Tower', 'Deira', 'MS1', 'BG1', '046667777', 'OG1', 'p' || @p0 || '.jpg');
            INSERT INTO PatientForeigner VALUES (@p0, 'Indian', 'IN', 'P1234567', 'Mumbai', '2018-02-01', '2028-01-31', 'D-77', 'Visa',
                '2019-03-01', '2027-03-01', 'Resident');
            INSERT INTO PatientInsurance (PT_NO, INSCODE, POLICYCODE, SCHEMECODE, TPCODE, TPA_ID, INS_POLICYNO, INC_MEMBERID, POC_TYPE,
                IND_PFDATE, IND_PTO, IND_MAXLIMIT, OP_CONCOPAYMENTPER, OP_COPAYMENTPER, OPN_DEDUCTPER, OPN_PRODEDUCTPER, OP_DEDUCTAMT,
                OPN_PRODEDUCTAMT) VALUES
                (@p0, 'IC1', 'PO1', 'SC1', 'TP1', 'T-1', 'GP-001', 'M-1', 'F', '2026-01-01', @p1 || '-12-31', 5000, 10, 20, 5, 6, 50, 60),
                (@p0, 'IC2', 'PO2', 'SC2', NULL, NULL, 'SP-002', 'M-2', 'I', '2026-01-01', @p1 || '-06-30', 3000, 15, 25, 0, 0, 0, 0),
                (@p0, 'IC1', 'PO1', 'SC1', NULL, NULL, 'OLD-003', 'M-3', 'I', '2020-01-01', '2021-01-01', 1000, 0, 0, 0, 0, 0, 0)",
            PtNo, NextYear)
    End Sub

End Module
