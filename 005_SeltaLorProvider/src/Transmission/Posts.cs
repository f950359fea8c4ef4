/*
 * Maps each transmission API call to a relative endpoint path, a parameter type and a result type,
 * and hands the HTTP work to the PostBase helpers. JSON calls return the resultData of the
 * response, file downloads return a FileDownloadResult, and the refresh calls return the Task of
 * an asynchronous request. ClaimPost builds a multipart body that holds the parameter and the
 * files. The pages shown create a new Post object for each call.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Net.Http;
using System.Text;
using System.Threading.Tasks;
using Newtonsoft.Json;
using SeltaLorProvider.Json;

namespace SeltaLorProvider.Transmission
{
    /// <summary>
    /// ログイン（アクセストークンと操作可能な事業所の取得）
    /// </summary>
    public class LoginPost : PostBase
    {
        public LoginResult Authenticate(LoginParameter parameter)
        {
            // Only resultData is returned; the rest of the response wrapper is dropped.
            return RequestAsJson<LoginParameter, LoginResult>("login", parameter).resultData;
        }
    }

    /// <summary>
    /// お知らせ
    /// </summary>
    public class NoticePost : PostBase
    {
        public NoticeListResult GetList(NoticeListParameter parameter)
        {
            return RequestAsJson<NoticeListParameter, NoticeListResult>("notice/list", parameter).resultData;
        }

        public Task RefreshAsync(NoticeRefreshParameter parameter)
        {
            // Declares object as the result type; the Task returned to callers carries no value.
            return RequestAsJsonAsync<NoticeRefreshParameter, object>("notice/refresh", parameter);
        }
    }

    /// <summary>
    /// 進捗予定表
    /// </summary>
    public class ProgressPost : PostBase
    {
        public Task RefreshAsync(ProgressRefreshParameter parameter)
        {
            return RequestAsJsonAsync<ProgressRefreshParameter, object>("progress/refresh", parameter);
        }

        public ProgressOfficeListsResult GetOfficeLists(ProgressOfficeListsParameter parameter)
        {
            return RequestAsJson<ProgressOfficeListsParameter, ProgressOfficeListsResult>("progress/list", parameter).resultData;
        }

        public void CancelClaim(ProgressClaimCancelParameter parameter)
        {
            // The response is not returned to the caller.
            RequestAsJson<ProgressClaimCancelParameter, object>("progress/claim/cancel", parameter);
        }

        public FileDownloadResult DownloadClaim(ProgressClaimDownloadParameter parameter)
        {
            return RequestFile("progress/claim/download", parameter);
        }

        public FileDownloadResult DownloadError(ProgressErrorDownloadParameter parameter)
        {
            return RequestFile("progress/error/download", parameter);
        }

        public FileDownloadResult DownloadCsv(ProgressDownloadCsvParameter parameter)
        {
            return RequestFile("progress/csv/download", parameter);
        }

        public FileDownloadResult DownloadPdf(ProgressDownloadPdfParameter parameter)
        {
            return RequestFile("progress/pdf/download", parameter);
        }
    }

    /// <summary>
    /// サービス終了情報
    /// </summary>
    public class ServiceEndPost : PostBase
    {
        public Task RefreshAsync(ServiceEndRefreshParameter parameter)
        {
            return RequestAsJsonAsync<ServiceEndRefreshParameter, object>("serviceend/refresh", parameter);
        }

        public ServiceEndListResult GetList(ServiceEndListParameter parameter)
        {
            return RequestAsJson<ServiceEndListParameter, ServiceEndListResult>("serviceend/list", parameter).resultData;
        }

        public FileDownloadResult DownloadCsv(ServiceEndDownloadCsvParameter parameter)
        {
            return RequestFile("serviceend/csv/download", parameter);
        }

        public FileDownloadResult DownloadPdf(ServiceEndDownloadPdfParameter parameter)
        {
            return RequestFile("serviceend/pdf/download", parameter);
        }
    }

    /// <summary>
    /// 請求ファイルの送信
    /// </summary>
    public class ClaimPost : PostBase
    {
        /// <summary>
        /// 請求ファイルを送信し、受け付けられた請求の進捗を返します。
        /// </summary>
        public ValderiaMap[] Send(ClaimSendParameter parameter, IEnumerable<ClaimFileEntry> files)
        {
            // Disposing the multipart content disposes every part added to it, and each
            // StreamContent disposes its stream, including files opened below.
            using (var content = new MultipartFormDataContent())
            {
                // The parameter is sent as a JSON string part named "parameter", serialized by
                // Newtonsoft with its property names as keys.
                content.Add(new StringContent(JsonConvert.SerializeObject(parameter), Encoding.UTF8, "application/json"), "parameter");
                foreach (var file in files)
                    content.Add(new StreamContent(file.Stream ?? File.OpenRead(file.FullPath)), "files", Uri.EscapeDataString(file.CsvFileName));
                // The request finishes before the using block disposes the content, and the
                // accepted claims' progress rows come back from resultData.
                return RequestAsFormData<ValderiaMap[]>("claim/send", content).resultData;
            }
        }
    }
}
