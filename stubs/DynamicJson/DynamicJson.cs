// Stand-in for Codeplex.Data.DynamicJson (no registry serves it), handing on to Newtonsoft.Json:
// Parse gives a dynamic object whose members are the JSON's strings, numbers and booleans as
// values and its objects and arrays as further DynamicJson; one converts to any class or list by
// deserializing into it. A member the JSON does not hold fails, as with the library.
using System.Dynamic;
using Newtonsoft.Json.Linq;

namespace Codeplex.Data
{
    public class DynamicJson : DynamicObject
    {
        readonly JToken token;

        DynamicJson(JToken token)
        {
            this.token = token;
        }

        public static dynamic Parse(string json)
        {
            return Wrap(JToken.Parse(json));
        }

        static object Wrap(JToken token)
        {
            return token is JValue value ? value.Value : new DynamicJson(token);
        }

        public override bool TryGetMember(GetMemberBinder binder, out object result)
        {
            JToken member = (token as JObject)?[binder.Name];
            result = member == null ? null : Wrap(member);
            return member != null;
        }

        public override bool TryConvert(ConvertBinder binder, out object result)
        {
            result = token.ToObject(binder.Type);
            return true;
        }
    }
}
