-- The master database (MASTERDB): the ERP's users and their restrictions.

CREATE TABLE TKULDETAY (
    KULKOD nvarchar(30) PRIMARY KEY,
    KULADI nvarchar(100),
    KULDEPARTMAN nvarchar(100),
    KULKISITKOD nvarchar(30)
);

-- A restriction code's conditions per module, as SQL text
CREATE TABLE KULKISIT (
    KISITKOD nvarchar(30),
    KISITMODUL int,
    KISITSIRA int,
    KISITSART nvarchar(1000)
);
