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

            // Returned as given; a placeholder such as {0} is filled in with the field name
            // when the error message is formatted.
            return messageFormat;
        }
    }
}
