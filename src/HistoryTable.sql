CREATE TABLE HistoryTable (
    CurrentPolicyNumber VARCHAR(255),
    PolicyIdentifier VARCHAR(255),
    Created VARCHAR(255),
    EffectiveDate VARCHAR(255),
    Company VARCHAR(255),
    Underwriter VARCHAR(255),
    Premium VARCHAR(255)
);
