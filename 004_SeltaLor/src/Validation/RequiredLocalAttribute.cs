/*
 * Marks a value as required, taking its error message format from Messages.GetFormat applied to
 * Messages.Validation.Required.
 */
using System.ComponentModel.DataAnnotations;
using SeltaLor.Infrastructure;

namespace SeltaLor.Validation
{
    public class RequiredLocalAttribute : RequiredAttribute
    {
        public RequiredLocalAttribute()
        {
            this.ErrorMessage = Messages.GetFormat(dummy => Messages.Validation.Required(dummy));
        }
    }
}
