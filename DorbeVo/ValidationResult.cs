namespace DorbeVo
{
    /// <summary>
    /// Validation result published by form GUI screen, and registered by CAFormGuiController (registered at the point 
    /// when GUI screen is actually created due to it is a singleton CAFormGuiController and GUI is not created indefinately)
    /// but rather created when nav event for GUI is called
    /// </summary>
    public class ValidationResult
    {
        public long Id { get; private set; }
        public bool IsValid { get; private set; }
        public string Message { get; private set; }

        public ValidationResult(long id,  bool isValid, string message)
        {
            this.Id = id;
           this.IsValid = isValid;
            this.Message = message;
        }
    }

    /// <summary>
    /// There may be multiple validators on a single validation result
    /// </summary>
    public class ValidatorResult
    {
        public bool IsValid { get; private set; }
        public string Message { get; private set; }
        public string Field { get; private set; }

        public ValidatorResult(bool isValid, string message, string field)
        {
            this.IsValid = isValid;
            this.Message = message;
            this.Field = field;
        }
    }
}
