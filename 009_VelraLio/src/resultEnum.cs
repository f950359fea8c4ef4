namespace VelraLio
{
    /// <summary>
    /// FcToMcsResponse.result: these, or the number of a refusal (10 parameters, 12 staff member not
    /// found) or of the timeline service's result code.
    /// </summary>
    public enum resultEnum
    {
        Success = 0,
        httpError = 1,
        ioError = 2,
        taskCanceledError = 3,
        nowhereURLError = 11,
        otherError = 99,
    }
}
