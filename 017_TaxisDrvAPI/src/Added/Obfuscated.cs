using System;
using System.IO;

// Short-named classes of this part, written from their calls.

/// <summary>One trace or log line: the text and when it happened.</summary>
internal struct g
{
    private string text;
    private DateTime time;

    public void co(string value)
    {
        text = value;
    }

    public void co(DateTime value)
    {
        time = value;
    }

    public override string ToString()
    {
        return time.ToString("yyyy-MM-dd HH:mm:ss.fff") + " " + text;
    }
}

/// <summary>Kind of message sent to the watchdog service.</summary>
internal enum m
{
    Info = 0,
    HlasenieStav = 1,
    WatchDog = 2,
    NeodoslaneSpravy = 3,
    Dispose = 4
}

/// <summary>The trace list of the API: keeps records up to the configured level.</summary>
internal sealed partial class TraceRecordList
{
    private readonly int fo;

    public TraceRecordList(int level)
    {
        fo = level;
    }
}

/// <summary>Trace writer: records events up to the trace level and appends them to the trace
/// file when one is set.</summary>
internal sealed class am
{
    private readonly string file;
    private readonly TraceRecordList records;

    public am(string traceFile, int traceLevel)
    {
        file = traceFile;
        records = new TraceRecordList(traceLevel);
        level = traceLevel;
    }

    private readonly int level;

    public void fr(TaxisDrv.TaxisDrv.TraceEventType level, string message)
    {
        fr((TaxisDrvAPI.TaxisDrvAPI.TaxisDrvAPITraceEventType)(int)level, message);
    }

    public string fr()
    {
        return file;
    }

    public string apq()
    {
        return level.ToString();
    }

    public int GetLogLevel()
    {
        return level;
    }

    public string GetLogPath()
    {
        return string.IsNullOrEmpty(file) ? string.Empty : Path.GetDirectoryName(file);
    }

    /// <summary>Records are written as they come; nothing is left to write.</summary>
    public void WriteLog()
    {
    }

    public void fr(TaxisDrvAPI.TaxisDrvAPI.TaxisDrvAPITraceEventType level, string message)
    {
        int before = records.Count;
        records.Write(level, message);
        if (records.Count > before && !string.IsNullOrEmpty(file))
        {
            File.AppendAllText(file, records[records.Count - 1].ToString() + Environment.NewLine);
        }
    }
}


/// <summary>Shared instance slot of the API (nothing of it is called).</summary>
internal sealed class v
{
}
