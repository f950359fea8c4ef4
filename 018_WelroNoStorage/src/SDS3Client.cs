using Amazon;
using Amazon.CognitoIdentity;
using Amazon.Runtime;
using Amazon.S3;
using Amazon.S3.Model;
using System.Configuration;
using System.Net;

namespace WelroNo.Storage
{
    /// <summary>
    /// Uploads text objects to one bucket using identity-pool credentials.
    /// </summary>
    public class SDS3Client
    {
        // The S3 address comes from the program's setting (appSettings "S3ServiceURL").
        private static string S3_SERVICE_URL = ConfigurationManager.AppSettings["S3ServiceURL"];
        private static RegionEndpoint REGION = RegionEndpoint.APNortheast1;
        public string BucketName { get { return _bucketName; } set { _bucketName = value; } }
        public string IdentityPoolId { get { return _identityPoolId; } set { _identityPoolId = value; } }

        /// <summary>
        /// The static constructor runs once before the class is first used, so Signature Version 4
        /// is set process-wide before any client here is built.
        /// </summary>
        static SDS3Client(){
            AWSConfigsS3.UseSignatureVersion4 = true;
        }
        /// <summary>
        /// private fields
        /// </summary>
        private string _bucketName = string.Empty;
        private string _identityPoolId = string.Empty;

        /// <summary>
        /// constructor
        /// </summary>
        /// <param name="bucketName"></param>
        /// <param name="identityPoolId"></param>
        public SDS3Client(string bucketName, string identityPoolId)
        {
            // A null or empty argument keeps the string.Empty default instead of storing null.
            if(!string.IsNullOrEmpty(bucketName))
            {
                BucketName = bucketName;
            }
            if(!string.IsNullOrEmpty(identityPoolId))
            {
                IdentityPoolId = identityPoolId;
            }
        }

        /// <summary>
        /// function to upload content as S3 object.
        /// </summary>
        /// <param name="fileName"></param>
        /// <param name="contentBody"></param>
        public void UploadText(string fileName, string contentBody)
        {
            //オブジェクト認証用のクレデンシャル
            CognitoAWSCredentials credentials = GetCognitoAWSCredentials();
            //config作成
            AmazonS3Config config = CreateConfig();

            // Each upload builds its own credentials, config and client, and disposes the client
            // when done. An upload error reaches the caller, which then reports the failure.
            using (var client = new AmazonS3Client(credentials, config))
            {
                PutObjectRequest request = new PutObjectRequest();
                request.BucketName = BucketName;
                // fileName is used as the object key exactly as given, and a put to an
                // existing key replaces that object.
                request.Key = fileName;
                request.ContentBody = contentBody;
                client.PutObject(request);
            }
        }

        /// <summary>
        /// function to retrieve cognito credentials for S3
        /// </summary>
        /// <returns></returns>
        private CognitoAWSCredentials GetCognitoAWSCredentials()
        {
            // Credentials come anonymously from the identity pool in the same fixed region used
            // for S3, so no access keys are stored in this class.
            CognitoAWSCredentials credentials =  new CognitoAWSCredentials(
                                                IdentityPoolId
                                                , SDS3Client.REGION   // Region
                                                );
            return credentials;

        }

        /// <summary>
        /// functino to retrieve amazon s3 config
        /// </summary>
        /// <returns></returns>
        private AmazonS3Config CreateConfig()
        {
            AmazonS3Config config = new AmazonS3Config();
            config.RegionEndpoint = REGION;
            // Set after the region, which would otherwise clear it; the bucket goes in the path.
            config.ServiceURL = S3_SERVICE_URL;
            config.ForcePathStyle = true;
            return config;
        }

        /// <summary>
        /// function to check connection to s3 bucket
        /// </summary>
        /// <returns></returns>
        public static bool CheckS3Connection()
        {
            bool isSucceeded = false;
            HttpWebRequest httpWebRequest = (HttpWebRequest)WebRequest.Create(S3_SERVICE_URL);
            try
            {
                using (HttpWebResponse webResponse = (HttpWebResponse)httpWebRequest.GetResponse())
                {
                    // With default settings GetResponse returns only for success codes and throws
                    // otherwise, so reaching this point means the endpoint replied.
                    if ((int)webResponse.StatusCode >= 200)
                    {
                        isSucceeded = true;
                    }
                }
            }
            catch (System.Net.WebException webException)
            {
                HttpWebResponse webResponse = webException.Response as HttpWebResponse;
                // A WebException that still carries a response below 500, such as 403 or 404,
                // counts as reachable because the host answered; no response at all (DNS failure,
                // timeout) or a 5xx leaves the result false.
                if (webResponse != null && (int)webResponse.StatusCode < 500)
                {
                    isSucceeded = true;
                }
            }
            return isSucceeded;
        }
    }
}
