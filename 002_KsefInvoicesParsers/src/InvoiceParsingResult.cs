/*
 * Wraps a parse outcome: either a value, or an error flag with an optional message. The
 * non-generic helpers infer T from their argument, while the generic class's own factories need T
 * written out.
 */
#nullable enable

using System;

namespace Ksef.Invoices.Parsers;

public static class InvoiceParsingResult
{
    public static InvoiceParsingResult<T> Success<T>(T value) => new (value);
    public static InvoiceParsingResult<T> Failure<T>(string? errorMessage) => new (default, true, errorMessage);
}

public sealed class InvoiceParsingResult<T>
{
    /// <summary>
    /// Failures store default, so reading Value on a failed result of a reference type throws
    /// instead of returning null.
    /// </summary>
    public T Value => _value ?? throw new NullReferenceException("Invoice parsing result has no value");
    public bool IsError { get; }
    public bool IsSuccess => !IsError;
    public string? ErrorMessage { get; }

    private readonly T? _value;
    
    internal InvoiceParsingResult(T? value, bool isError = default, string? errorMessage = default)
    {
        _value = value;
        IsError = isError;
        ErrorMessage = errorMessage;
    }

    public static InvoiceParsingResult<T> Success(T value) => new (value);
    
    public static InvoiceParsingResult<T> Failure(string? errorMessage) => new (default, true, errorMessage);

    public override string ToString() => IsError ? "Error: " + ErrorMessage : "Success";
}
