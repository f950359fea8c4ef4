using System.ComponentModel.DataAnnotations;
using SeltaLor.Infrastructure;

namespace SeltaLor.Validation
{
    public class RegularExpressionLocalAttribute : RegularExpressionAttribute
    {
        public RegularExpressionLocalAttribute(string pattern)
            : this(pattern, null)
        {            
        }

        public RegularExpressionLocalAttribute(string pattern, string messageFormat)
            : base(pattern)
        {
            this.ErrorMessage = BuildMessage(messageFormat);
        }

        private static string BuildMessage(string messageFormat)
        {
            if (string.IsNullOrEmpty(messageFormat))
            {
                // With no format given, the localized "invalid" message is used.
                return Messages.GetFormat(dummy => Messages.Validation.Invalid(dummy));
            }

            // Formatted with no arguments, so literal braces must be written as {{ and }}; a
            // placeholder such as {0} throws FormatException.
            return string.Format(messageFormat);
        }
    }
}
