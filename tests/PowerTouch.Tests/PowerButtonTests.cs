using System;
using System.Collections.Generic;
using System.Drawing;
using System.Reflection;
using System.Windows.Forms;
using Pelvatra.PowerTouch;
using Xunit;

// Windows Forms of one process are driven from one thread at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

public class PowerButtonTests
{
    static readonly MethodInfo WndProc = typeof(Control).GetMethod("WndProc", BindingFlags.NonPublic | BindingFlags.Instance);

    // The left mouse button pressed and released at (x, y) of the control, as the window gets it.
    static void Clica(Control c, int x = 5, int y = 5)
    {
        foreach (int msg in new[] { 0x201, 0x202 })
        {
            WndProc.Invoke(c, new object[] { Message.Create(c.Handle, msg, new IntPtr(msg == 0x201 ? 1 : 0), new IntPtr(y << 16 | x)) });
            Application.DoEvents();
        }
    }

    // Runs the steps on the shown form inside the application's message loop, where the menu
    // shows and its timers run.
    static void NoLaco(Form f, Action passos)
    {
        Exception erro = null;
        var inicio = new Timer { Interval = 1 };
        inicio.Tick += (s, e) =>
        {
            inicio.Stop();
            try { passos(); }
            catch (Exception ex) { erro = ex; }
            finally { f.Close(); }
        };
        inicio.Start();
        Application.Run(f);
        if (erro != null) System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(erro).Throw();
    }

    static PowerButton Mostra(Form f, PowerButton b)
    {
        b.Size = new Size(120, 40);
        f.Controls.Add(b);
        f.Show();
        return b;
    }

    [Fact]
    public void BotaoToggleEMenuQueLevantaMenuButtonPressed()
    {
        using (var f = new Form())
        {
            var botao = Mostra(f, new PowerButton { Text = "Fim" });
            int clicks = 0;
            botao.Click += (s, e) => clicks++;
            Clica(botao);
            Assert.Equal(1, clicks);

            var toggle = new PowerButton { Text = "Fixar", ToggleButton = true, Location = new Point(0, 50) };
            Mostra(f, toggle);
            var estados = new List<bool>();
            toggle.ButtonToggled += (s, estado) => estados.Add(estado);
            Clica(toggle);
            Assert.True(toggle.GetToggleState());
            Clica(toggle);
            Assert.Equal(new[] { true, false }, estados);
            Assert.False(toggle.GetToggleState());

            var menu = new PowerButton { Text = "Menu Fiscal", Menu = true, MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.DropdownMenu, Location = new Point(0, 100) };
            var lx = new PowerButtonMenuItem { Text = "LX" };
            var lmfc = new PowerButtonMenuItem { Text = "LMFC" };
            menu.MenuItems.AddRange(new[] { lx, lmfc });
            Mostra(f, menu);
            var eventos = new List<string>();
            menu.MenuButtonPressed += s => eventos.Add("pressed");
            menu.MenuDropped += (s, aberto) => eventos.Add("dropped " + aberto);
            lx.Click += (s, e) => eventos.Add("LX");
            lmfc.Click += (s, e) => eventos.Add("LMFC");
            // The user picks LMFC from the menu the press opened.
            var t = new Timer { Interval = 200 };
            t.Tick += (s, e) =>
            {
                t.Stop();
                var aberto = (ContextMenu)typeof(PowerButton).GetProperty("ShownMenu", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(menu);
                eventos.Add(aberto.MenuItems[0].Text + "," + aberto.MenuItems[1].Text);
                aberto.MenuItems[1].PerformClick();
                typeof(ContextMenu).GetMethod("Hide", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(aberto, null);
            };
            NoLaco(f, () =>
            {
                t.Start();
                Clica(menu);
            });
            Assert.Equal(new[] { "pressed", "dropped True", "LX,LMFC", "LMFC", "dropped False" }, eventos);
        }
    }

    // The split button (the default menu style): a press beside the menu part is a click and
    // opens no menu; an inactive button takes no press.
    [Fact]
    public void SplitClicaForaDaParteDoMenuEInativoNaoClica()
    {
        using (var f = new Form())
        {
            var split = Mostra(f, new PowerButton { Text = "Split", Menu = true });
            split.MenuItems.Add(new PowerButtonMenuItem { Text = "A" });
            int clicks = 0, menus = 0;
            split.Click += (s, e) => clicks++;
            split.MenuButtonPressed += s => menus++;
            Clica(split, 60);
            split.Active = false;
            Clica(split, 60);
            Assert.Equal(1, clicks);
            Assert.Equal(0, menus);
        }
    }

    // A screen that gives the menu, mouse-over and disabled looks its own font and later another:
    // its font still measures text
    [Fact]
    public void FonteDoMenuTrocadaContinuaValendoParaATela()
    {
        using (var f = new Form())
        using (var fonte = new Font("Microsoft Sans Serif", 12f))
        using (var outra = new Font("Microsoft Sans Serif", 10f))
        using (var tela = new Bitmap(10, 10))
        using (var g = Graphics.FromImage(tela))
        {
            f.Font = fonte;
            var botao = Mostra(f, new PowerButton { Text = "Pizza" });
            botao.MenuFont = fonte;
            botao.MenuFont = outra;
            botao.MouseInFont = fonte;
            botao.MouseInFont = outra;
            botao.DisabledFont = fonte;
            botao.DisabledFont = outra;
            Assert.True(g.MeasureString("Pizza", fonte).Width > 0);
            Assert.True(g.MeasureString("Pizza", botao.MenuFont).Width > 0);
        }
    }

    // A screen that sets a button's image again to the one it already shows: the button keeps
    // the image and still paints it.
    [Fact]
    public void ImagemAtribuidaDeNovoContinuaDesenhada()
    {
        using (var f = new Form())
        using (var imagem = new Bitmap(16, 16))
        {
            var botao = Mostra(f, new PowerButton { Text = "Pizza" });
            botao.Image = imagem;
            botao.Image = imagem;
            using (var tela = new Bitmap(botao.Width, botao.Height))
                botao.DrawToBitmap(tela, new Rectangle(0, 0, botao.Width, botao.Height));
            Assert.Equal(16, botao.Image.Width);
        }
    }
}
