CREATE TABLE IF NOT EXISTS Sites (
    SiteID serial PRIMARY KEY,
    SiteName varchar(100) NOT NULL
);

CREATE TABLE IF NOT EXISTS PrivilegedAccounts (
    PrivilegedAccountID serial PRIMARY KEY,
    AccountName varchar(100) NOT NULL
);

CREATE TABLE IF NOT EXISTS ADDomains (
    ADDomainID serial PRIMARY KEY,
    ADDomainNetBIOS varchar(50) NOT NULL,
    FQDN varchar(100),
    ADDomainLDAP varchar(100) NOT NULL,
    SiteID int REFERENCES Sites (SiteID),
    PrivilegedAccountReadID int REFERENCES PrivilegedAccounts (PrivilegedAccountID),
    DefaultDomain boolean NOT NULL DEFAULT false,
    UsedForAuthentication boolean NOT NULL DEFAULT true,
    LDAP boolean NOT NULL DEFAULT true
);
