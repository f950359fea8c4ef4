namespace WelroNo.Data.Enum
{
    /// <summary>
    /// Kinds of input fields of the form, each checked by its own rule (WelroNo.Constraints.InputRule).
    /// </summary>
    public enum InputKind
    {
        Required,
        Optional,
        Name,
        Kana,
        Telephone,
        Fax,
        ZipCode,
        OfficeNumber,
        KokuhorenUserId
    }
}
