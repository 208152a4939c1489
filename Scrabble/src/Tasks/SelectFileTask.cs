/*
 * Defines the settings for choosing a file as a Caliburn.Micro result, and a dialog contract that
 * reports its outcome through an event.
 */
using System;
using System.Diagnostics.CodeAnalysis;
using Microsoft.Win32;
using Caliburn.Micro;

namespace Scrabble.Tasks {
    /// <summary>
    /// As an IResult, a coroutine yielding this waits for its Completed event before continuing.
    /// </summary>
    public interface ISelectFileTask : IResult
    {
        string FileName { get; set; }
        string Filter { get; set; }
        bool CheckIfFileExists { get; set; }
        string InitialDirectory { get; set; }
        string DefaultExtension { get; set; }
    }

    public interface IDialog {
        event EventHandler<DialogResultCompletionEventArgs> Completed;
    }
}
