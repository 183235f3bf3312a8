using System;
using System.Diagnostics;
using System.IO;
using System.Reflection;
using System.Text;
using System.Windows.Forms;
using DorrivikPlayer;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

/// <summary>Shows MainForm as the program does, makes media files, and answers its dialogs.</summary>
internal static class Player
{
    /// <summary>The form, shown with the pointer parked away from it so the bottom bar stays hidden.</summary>
    internal static MainForm Shown()
    {
        Cursor.Position = new System.Drawing.Point(Screen.PrimaryScreen.Bounds.Right - 1, Screen.PrimaryScreen.Bounds.Bottom - 1);
        MainForm form = new MainForm();
        form.Show();
        Pump(100);
        return form;
    }

    /// <summary>Lets the form's timers run for the given time.</summary>
    internal static void Pump(int milliseconds)
    {
        Stopwatch watch = Stopwatch.StartNew();
        do
        {
            Application.DoEvents();
            System.Threading.Thread.Sleep(5);
        }
        while (watch.ElapsedMilliseconds < milliseconds);
    }

    /// <summary>Opens the file as a command-line file is opened, through 파일 열기.</summary>
    internal static void Open(MainForm form, string path)
    {
        form.CommandV = path;
        form.OpenFileToolStripMenuItem.PerformClick();
        Pump(100);
    }

    internal static string NewFile(string name, byte[] data)
    {
        string folder = Path.Combine(Path.GetTempPath(), "dorrivik-" + Guid.NewGuid().ToString("N"));
        Directory.CreateDirectory(folder);
        File.WriteAllBytes(Path.Combine(folder, name), data);
        return Path.Combine(folder, name);
    }

    private static byte[] Chunk(string id, byte[] data)
    {
        MemoryStream stream = new MemoryStream();
        BinaryWriter writer = new BinaryWriter(stream);
        writer.Write(Encoding.ASCII.GetBytes(id));
        writer.Write(data.Length);
        writer.Write(data);
        if (data.Length % 2 == 1)
            writer.Write((byte)0);
        return stream.ToArray();
    }

    private static byte[] Join(params byte[][] parts)
    {
        MemoryStream stream = new MemoryStream();
        foreach (byte[] part in parts)
            stream.Write(part, 0, part.Length);
        return stream.ToArray();
    }

    private static byte[] Numbers(params int[] values)
    {
        byte[] data = new byte[values.Length * 4];
        Buffer.BlockCopy(values, 0, data, 0, data.Length);
        return data;
    }

    /// <summary>An AVI whose main header gives 25 frames a second, 15000 frames (600 s) and the size.</summary>
    internal static string MadeAvi(int width = 320, int height = 240)
    {
        byte[] avih = Numbers(40000, 0, 0, 0, 15000, 0, 1, 0, width, height, 0, 0, 0, 0);
        byte[] hdrl = Join(Encoding.ASCII.GetBytes("hdrl"), Chunk("avih", avih));
        return NewFile("clip.avi", Chunk("RIFF", Join(Encoding.ASCII.GetBytes("AVI "), Chunk("LIST", hdrl), Chunk("LIST", Encoding.ASCII.GetBytes("movi")))));
    }

    /// <summary>A WAV of 30 s at 176400 bytes a second; only its header is written.</summary>
    internal static string MadeWav()
    {
        byte[] format = Join(BitConverter.GetBytes((short)1), BitConverter.GetBytes((short)2), Numbers(44100, 176400), BitConverter.GetBytes((short)4), BitConverter.GetBytes((short)16));
        byte[] data = Join(Encoding.ASCII.GetBytes("data"), Numbers(176400 * 30));
        return NewFile("tone.wav", Chunk("RIFF", Join(Encoding.ASCII.GetBytes("WAVE"), Chunk("fmt ", format), data)));
    }

    /// <summary>A graph interface the form holds, as the form's own code reaches it.</summary>
    internal static T Graph<T>(MainForm form, string field)
    {
        return (T)typeof(MainForm).GetField(field, BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public).GetValue(form);
    }

    internal static double Position(MainForm form)
    {
        Graph<DirectShowLib.IMediaPosition>(form, "MediaPosition").get_CurrentPosition(out double position);
        return position;
    }

    /// <summary>Raises one of the form's own events (a key, a drop, the wheel) as Windows Forms does.</summary>
    internal static void Raise(Control control, string onEvent, EventArgs e)
    {
        typeof(Control).GetMethod(onEvent, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(control, new object[] { e });
    }

    /// <summary>Runs the action while a timer hands the next other window that opens to answer.</summary>
    internal static void AnswerNextWindow(Action<Form> answer, Action action)
    {
        Timer timer = new Timer { Interval = 100 };
        timer.Tick += (sender, e) =>
        {
            foreach (Form open in Application.OpenForms)
            {
                if (!(open is MainForm) && open.Visible)
                {
                    timer.Stop();
                    answer(open);
                    return;
                }
            }
        };
        timer.Start();
        action();
        timer.Dispose();
    }
}
