// Stand-in for AWSSDK.CognitoIdentity's CognitoAWSCredentials, which no registry here serves.
// The real class asks the Cognito identity pool for temporary keys; no identity pool can be reached
// here, so these credentials hold no keys and the requests made with them go unsigned, which the
// loopback S3 stand-in (stubs/WebServer/Services/S3.cs) accepts. Not the real library.
using Amazon.Runtime;

namespace Amazon.CognitoIdentity
{
    public class CognitoAWSCredentials : AnonymousAWSCredentials
    {
        public string IdentityPoolId { get; }
        public RegionEndpoint Region { get; }

        public CognitoAWSCredentials(string identityPoolId, RegionEndpoint region)
        {
            IdentityPoolId = identityPoolId;
            Region = region;
        }
    }
}
