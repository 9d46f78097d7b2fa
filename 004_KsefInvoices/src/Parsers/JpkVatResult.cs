/*
 * Holds the outcome of a JPK_VAT operation: either a value or an error message, plus an ordered
 * log of messages. The non-generic static class lets callers infer T. Its factories and the
 * generic type's own factories all build instances through the internal constructor.
 */
using System.Collections.Generic;

namespace Ksef.Invoices.Parsers;

public static class JpkVatResult
{
    public static JpkVatResult<T> Success<T>(T value)
    {
        return new JpkVatResult<T>(value);
    }
    public static JpkVatResult<T> Failure<T>(string errorMessage)
    {
        return new JpkVatResult<T>(value: default, true, errorMessage);
    }
}

public sealed class JpkVatResult<T>
{
    internal JpkVatResult(T value, bool isError = false, string errorMessage = null)
    {
        _value = value;
        IsError = isError;
        ErrorMessage = errorMessage;
    }

    private readonly T _value;

    private List<string> _messageLog = new List<string>();

    /// <summary>
    /// Throws when the stored value is null, as on failure for a reference or nullable T. For a
    /// non-nullable value type, a failure returns default instead.
    /// </summary>
    public T Value => _value ?? throw new System.NullReferenceException("JPK_VAT result has no value");

    public bool IsError { get; }

    public bool IsSuccess => !IsError;

    public string ErrorMessage { get; }
    public IReadOnlyCollection<string> MessageLog => _messageLog.AsReadOnly();
    public static JpkVatResult<T> Success(T value) => new JpkVatResult<T>(value);

    public static JpkVatResult<T> Failure(string errorMessage) => new(default(T), isError: true, errorMessage);
    internal void AddMessageToLog(string message) => _messageLog.Add(message);

    public override string ToString() => IsError ? $"Error: {ErrorMessage}" : "Success";

    /// <summary>
    /// Appends to the existing log in order and returns the same instance, so repeated calls
    /// accumulate entries.
    /// </summary>
    internal JpkVatResult<T> WithMessageLog(IReadOnlyCollection<string> messageLog)
    {
        _messageLog.AddRange(messageLog);
        return this;
    }
}
