CREATE TABLE PasswordStrengthPolicy (
    PasswordStrengthPolicyID INTEGER PRIMARY KEY,
    MinimumLowerCaseCharacters INTEGER NOT NULL,
    MinimumUpperCaseCharacters INTEGER NOT NULL,
    MinimumNumericCharacters INTEGER NOT NULL,
    MinimumSymbolCharacters INTEGER NOT NULL,
    PreferredPasswordLength INTEGER NOT NULL,
    RequiresUpperAndLowerCase INTEGER NOT NULL,
    PasswordStrengthCompliance INTEGER NOT NULL,
    ComplianceMandatory BOOLEAN NOT NULL,
    CalculationWeightings TEXT NOT NULL
);
