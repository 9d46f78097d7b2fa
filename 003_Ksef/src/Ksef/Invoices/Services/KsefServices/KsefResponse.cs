/*
 * Wraps a Refit call so callers get a Result holding the content or a KsefException instead of a
 * thrown ApiException. Each failed attempt is turned into a KsefException from the service's JSON
 * error body, or from ToKsefException when that body can't be read, then reported to onFailure and
 * retried after a delay until retries run out. Exceptions other than ApiException are not caught.
 */
using Refit;
using System;
using System.Diagnostics;
using System.Text.Json;
using System.Threading;
using System.Threading.Tasks;
using CSharpFunctionalExtensions;

namespace Ksef.Invoices.Services.KsefServices
{
    internal static class KsefResponse
    {
        public static async Task<Result<T, KsefException>> From<T>(
            Func<Task<ApiResponse<T>>> jsonGetter,
            int retryCount = 3,
            Action<(KsefException error, int retryLeft)>? onFailure = null,
            CancellationToken cancellationToken = default)
        {
            while (true)
            {
                // Checked only before each attempt; a cancellation already requested ends the loop
                // with a failure result rather than a thrown exception.
                if (cancellationToken.IsCancellationRequested)
                {
                    return ToKsefException<T>(new OperationCanceledException("Operation canceled"));
                }

                try
                {
                    var response = await jsonGetter().ConfigureAwait(false);
                    await response.EnsureSuccessStatusCodeAsync().ConfigureAwait(false);
                    return Result.Success<T, KsefException>(response.Content);
                }
                catch (ApiException ex)
                {
                    Result<T, KsefException> errorResult;
                    try
                    {
                        var exceptionData = JsonSerializer.Deserialize<KsefExceptionRoot>(ex.Content!)!;
                        errorResult = Result.Failure<T, KsefException>(exceptionData.Exception);
                    }
                    catch 
                    {
                        errorResult = ToKsefException<T>(ex);
                    }
                    // The callback gets the count before it is decremented: with the default 3 it
                    // sees 3, 2, 1, 0 across four attempts, and the fourth failure is returned.
                    onFailure?.Invoke((errorResult.Error, retryCount));

                    if (retryCount-- <= 0)
                    {
                        return errorResult;
                    }

                    // A Retry-After header given in seconds sets the wait; a missing header, or
                    // one given as a date, leaves Delta null and waits one second.
                    TimeSpan timeToDelay = ex.Headers.RetryAfter?.Delta ?? TimeSpan.FromSeconds(1);
                    Debug.WriteLine($"Retrying after {timeToDelay}. Number of retries left: {retryCount}");
                    await Task.Delay(timeToDelay, cancellationToken);
                }
            }
        }

        /// <summary>
        /// Fills the service fields with -1 and "None", keeps the exception message as the only
        /// detail and stamps the current UTC time.
        /// </summary>
        private static Result<T, KsefException> ToKsefException<T>(Exception exception)
        {
            var ksefException = new KsefException
            {
                ExceptionDetailList =
                [
                    new KsefExceptiondetail
                    {
                        ExceptionCode = -1,
                        ExceptionDescription = exception.Message
                    }
                ],
                ServiceCode = "-1",
                ServiceCtx = "None",
                ServiceName = "None",
                Timestamp = DateTime.UtcNow
            };

            return Result.Failure<T, KsefException>(ksefException);
        }
    }
}
