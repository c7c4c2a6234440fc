// Stand-in for Selenium WebDriver (OpenQA.Selenium): the driver interfaces and exception the program uses.
// No browser runs here: a driver keeps the address it is sent to and shows no window.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;

namespace OpenQA.Selenium
{
    /// <summary>
    /// Driver interfaces and a WebDriver that only tracks navigation history and timeouts; unlike
    /// Selenium, no browser or driver process runs.
    /// </summary>
    public class WebDriverException : Exception
    {
        public WebDriverException() { }
        public WebDriverException(string message) : base(message) { }
        public WebDriverException(string message, Exception innerException) : base(message, innerException) { }
    }

    public interface INavigation
    {
        void GoToUrl(string url);
        void GoToUrl(Uri url);
        void Back();
        void Forward();
        void Refresh();
    }

    public interface ITimeouts
    {
        TimeSpan ImplicitWait { get; set; }
        TimeSpan AsynchronousJavaScript { get; set; }
        TimeSpan PageLoad { get; set; }
    }

    public interface IOptions
    {
        ITimeouts Timeouts();
    }

    public interface IJavaScriptExecutor
    {
        object ExecuteScript(string script, params object[] args);
        object ExecuteAsyncScript(string script, params object[] args);
    }

    public interface IWebDriver : IDisposable
    {
        string Url { get; set; }
        string Title { get; }
        string PageSource { get; }
        ReadOnlyCollection<string> WindowHandles { get; }
        INavigation Navigate();
        IOptions Manage();
        void Close();
        void Quit();
    }

    public abstract class DriverOptions
    {
        private readonly List<string> _arguments = new List<string>();
        public ReadOnlyCollection<string> Arguments => _arguments.AsReadOnly();
        public void AddArgument(string argument) { if (!string.IsNullOrEmpty(argument)) _arguments.Add(argument); }
        public void AddArguments(params string[] arguments) { foreach (var a in arguments) AddArgument(a); }
    }

    public abstract class DriverService : IDisposable
    {
        public bool HideCommandPromptWindow { get; set; }
        public bool SuppressInitialDiagnosticInformation { get; set; }
        public void Dispose() { }
    }

    /// <summary>A driver with no browser behind it: it keeps the address and timeouts it is given, opens no window,
    /// and scripts have no page to run on (they return nothing).</summary>
    public class WebDriver : IWebDriver, IJavaScriptExecutor, INavigation, IOptions, ITimeouts
    {
        private readonly List<string> _history = new List<string>();
        private int _index = -1;
        private bool _quit;

        public string Url
        {
            get => _index >= 0 ? _history[_index] : "about:blank";
            set => GoToUrl(value);
        }
        /// <summary>
        /// Unlike Selenium, which reads them from the loaded page, the title and page source are
        /// always empty here.
        /// </summary>
        public string Title => string.Empty;
        public string PageSource => string.Empty;
        /// <summary>
        /// Gives no window handles, whereas a real session has at least one open window.
        /// </summary>
        public ReadOnlyCollection<string> WindowHandles => new List<string>().AsReadOnly();
        public TimeSpan ImplicitWait { get; set; }
        public TimeSpan AsynchronousJavaScript { get; set; } = TimeSpan.FromSeconds(30);
        public TimeSpan PageLoad { get; set; } = TimeSpan.FromSeconds(300);

        public INavigation Navigate() { Check(); return this; }
        public IOptions Manage() { Check(); return this; }
        public ITimeouts Timeouts() => this;

        public void GoToUrl(string url)
        {
            Check();
            if (url == null) throw new ArgumentNullException(nameof(url));
            if (_index < _history.Count - 1) _history.RemoveRange(_index + 1, _history.Count - _index - 1);
            _history.Add(url);
            _index = _history.Count - 1;
        }
        public void GoToUrl(Uri url) => GoToUrl(url?.ToString());
        public void Back() { Check(); if (_index > 0) _index--; }
        public void Forward() { Check(); if (_index < _history.Count - 1) _index++; }
        public void Refresh() { Check(); }

        /// <summary>
        /// Scripts run nowhere and always return null, unlike Selenium, which returns the script's
        /// result.
        /// </summary>
        public object ExecuteScript(string script, params object[] args) { Check(); return null; }
        public object ExecuteAsyncScript(string script, params object[] args) { Check(); return null; }

        public void Close() { }
        public void Quit() { _quit = true; }
        public void Dispose() { _quit = true; }

        private void Check()
        {
            if (_quit) throw new WebDriverException("The driver has been quit.");
        }
    }
}
