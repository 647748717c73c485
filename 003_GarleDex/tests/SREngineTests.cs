using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.IO;
using System.Threading;
using GarleDex;
using Xunit;

namespace GarleDex.Tests
{
    public class SREngineTests : IDisposable
    {
        const string Xml = "<GRAMMAR><RULE NAME=\"abrir\"><P>abrir navegador</P></RULE>" +
                           "<RULE><L PROPNAME=\"cor\"><P>azul</P><P>verde claro</P></L></RULE></GRAMMAR>";

        readonly string dir = Path.Combine(Path.GetTempPath(), "garledex-" + Guid.NewGuid().ToString("N"));
        readonly TextReader stdin = Console.In;
        readonly List<RecoResult> results = new List<RecoResult>();
        readonly SemaphoreSlim ready = new SemaphoreSlim(0);

        public SREngineTests()
        {
            Directory.CreateDirectory(dir);
            SREngine.OnRecognition = r => { lock (results) results.Add(r); };
        }

        public void Dispose()
        {
            Console.SetIn(stdin);
            SREngine.OnRecognition = null;
            Directory.Delete(dir, true);
        }

        string Write(string name, string text)
        {
            string path = Path.Combine(dir, name);
            File.WriteAllText(path, text);
            return path;
        }

        SREngine Engine(string config = "alrango.xml")
        {
            SREngine engine = new SREngine(config);
            engine.OnSpeechReady = () => ready.Release();
            return engine;
        }

        [Fact]
        public void GenDfa_CompilesTheGrammarIntoItsDfaFile()
        {
            string prefix = Path.Combine(dir, "g");
            Write("g.grammar", "S : NS_E ABRIR_R NS_B\nS : NS_E COR_L NS_B\nABRIR_R : NAVEGADOR ABRIR \n");
            Write("g.voca", "#NS_B\n#NS_E\n#ABRIR\n#NAVEGADOR\n#COR_L\n");

            Assert.True(Grammar.genDfa(prefix));

            Assert.True(File.Exists(prefix + ".dfa"));
            Assert.False(File.Exists("tmp.h"));
        }

        [Fact]
        public void GenDfa_FailsOnUnknownCategoryOrMissingFile()
        {
            string voca = Write("g.voca", "#NS_B\n#NS_E\n#ABRIR\n");
            string dfa = Path.Combine(dir, "g.dfa");

            Assert.False(Grammar.genDfa(Write("a.grammar", "S : NS_E ABRIR CERRAR NS_B\n"), voca, dfa));
            Assert.False(Grammar.genDfa(Write("c.grammar", "S : NS_E ABRIR NS_B\n"), voca + ".missing", dfa));
            Assert.False(File.Exists("tmp.h"));
        }

        [Fact]
        public void ConvertXML2dfa_WritesGrammarVocaDictAndDfa()
        {
            string prefix = Path.Combine(dir, "cmd");
            Write("cmd.xml", Xml);

            Assert.True(Grammar.ConvertXML2dfa(prefix));

            Assert.Contains("ABRIR_R : NAVEGADOR ABRIR ", File.ReadAllLines(prefix + ".grammar"));
            Assert.Contains("#COR_L", File.ReadAllLines(prefix + ".voca"));
            Assert.Contains("4 [verde claro] v e r d e k l a r o", File.ReadAllLines(prefix + ".dict"));
            Assert.Equal(8, File.ReadAllLines(prefix + ".dfa").Length);

            // A rule that refers to itself gives no dfa.
            Write("loop.xml", "<GRAMMAR><RULE NAME=\"a\"><P>x</P><RULEREF NAME=\"a\"/></RULE></GRAMMAR>");
            Assert.False(Grammar.ConvertXML2dfa(Path.Combine(dir, "loop")));
        }

        [Fact]
        public void Recognition_HandsOnSentencesOfTheGrammarOnly()
        {
            SREngine engine = Engine();
            engine.loadGrammar(Write("cmd.xml", Xml));
            // A second grammar is added to the first.
            engine.loadGrammar(Write("win.xml", "<GRAMMAR><RULE><P>fechar janela</P></RULE></GRAMMAR>"));
            Console.SetIn(new StringReader("abrir navegador\nnavegador abrir\n\nVerde  Claro\nazul verde claro\nfechar janela\n"));

            engine.startRecognition();

            // Once for each of the six lines and once more when the input ends.
            for (int i = 0; i < 7; i++)
                Assert.True(ready.Wait(5000));
            lock (results)
            {
                Assert.Equal(new[] { "abrir navegador", "verde claro", "fechar janela" }, results.ConvertAll(r => r.getUtterance()));
                Assert.All(results, r => Assert.InRange(r.getConfidence(), 0f, 1f));
            }
        }

        [Fact]
        public void StopRecognition_EndsTheUtteranceUnderWay()
        {
            SREngine engine = Engine();
            engine.loadGrammar(Write("cmd.xml", Xml));
            BlockingReader input = new BlockingReader();
            Console.SetIn(input);
            engine.startRecognition();
            Assert.True(input.Waiting.Wait(5000));

            engine.stopRecognition();
            input.Lines.Add("abrir navegador");

            Assert.True(input.Taken.Wait(5000));
            Thread.Sleep(200);
            Assert.Empty(results);
            Assert.Equal(1, ready.CurrentCount);
        }

        [Fact]
        public void AddGrammar_LoadsTheFilesItsLanguageModelNeeds()
        {
            SREngine engine = Engine();
            string prefix = Path.Combine(dir, "cmd");
            Write("cmd.xml", Xml);
            Grammar.ConvertXML2dfa(prefix);

            Assert.True(engine.addGrammar("g", prefix + ".dict", prefix + ".dfa"));
            Assert.False(engine.addGrammar("g", prefix + ".dict", prefix + ".missing"));
            Assert.False(engine.addGrammar("g", prefix + ".missing", prefix + ".dfa"));

            // A probabilistic model reads the dictionary alone.
            SREngine prob = Engine(Write("prob.xml", "<engine><lm type=\"prob\"/></engine>"));
            Assert.True(prob.addGrammar("g", prefix + ".dict", prefix + ".missing"));

            // Freed once, however it is asked.
            engine.dSREngine();
            engine.Dispose();
            prob.Dispose();
            prob.Dispose();
        }

        class BlockingReader : TextReader
        {
            public readonly BlockingCollection<string> Lines = new BlockingCollection<string>();
            public readonly ManualResetEventSlim Waiting = new ManualResetEventSlim();
            public readonly ManualResetEventSlim Taken = new ManualResetEventSlim();

            public override string ReadLine()
            {
                Waiting.Set();
                string line = Lines.Take();
                Taken.Set();
                return line;
            }
        }
    }
}
