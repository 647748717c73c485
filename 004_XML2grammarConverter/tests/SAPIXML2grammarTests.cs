using System;
using System.IO;
using System.Linq;
using XML2grammarConverter;
using Xunit;

public class SAPIXML2grammarTests
{
    [Fact]
    public void ConvertWritesGrammarVocaAndDictAndLeavesNoTemporaryFiles()
    {
        string dir = Path.Combine(Path.GetTempPath(), "conv" + Guid.NewGuid().ToString("N"));
        Directory.CreateDirectory(dir);
        string old = Directory.GetCurrentDirectory();
        Directory.SetCurrentDirectory(dir);
        try
        {
            // The first rule refers to one named further down.
            File.WriteAllText("g.xml", "<GRAMMAR><RULE NAME=\"abrir\"><P>abrir chrome</P><RULEREF NAME=\"fim\"/></RULE>" +
                "<RULE><L PROPNAME=\"cor\"><P>azul</P><P>santa bárbara</P></L></RULE><RULE NAME=\"fim\"><P>agora</P></RULE></GRAMMAR>");
            SAPIXML2grammar.Convert("g");

            Assert.Equal(new[] { "S : NS_E ABRIR_R NS_B", "S : NS_E R1_R NS_B", "S : NS_E FIM_R NS_B",
                "ABRIR_R : FIM_R CHROME ABRIR ", "R1_R : COR_L ", "FIM_R : AGORA " }, File.ReadAllLines("g.grammar"));
            Assert.Equal(new[] { "#NS_B", "#NS_E", "#ABRIR", "#CHROME", "#COR_L", "#AGORA" }, File.ReadAllLines("g.voca"));
            Assert.Equal(new[] { "0 [<s>] sil", "1 [</s>] sil", "2 [abrir] a b r i r", "3 [chrome] S r o m e",
                "4 [azul] a z u l", "4 [santa bárbara] s a~ t a b a r b a r a", "5 [agora] a g o r a" }, File.ReadAllLines("g.dict"));
            Assert.Equal(new[] { "g.dict", "g.grammar", "g.voca", "g.xml" },
                Directory.GetFiles(".").Select(Path.GetFileName).OrderBy(f => f, StringComparer.Ordinal));
        }
        finally
        {
            Directory.SetCurrentDirectory(old);
            Directory.Delete(dir, true);
        }
    }

    [Fact]
    public void DetStressGivesEachWordThePhonesOfItsPortugueseSpelling()
    {
        string list = Path.GetTempFileName(), dict = Path.GetTempFileName();
        string[] words = { "chave", "filho", "vinho", "carro", "rato", "honra", "passo", "casa", "caça", "cedo",
            "gelo", "gato", "guerra", "quilo", "quando", "campo", "bom", "mãe", "café", "ano" };
        File.WriteAllLines(list, words.Select((w, i) => (i + 2) + " 0 " + w));
        new G2P().detStress(false, list, dict);
        string[] phones = { "S a v e", "f i L o", "v i J o", "k a R o", "R a t o", "o~ R a", "p a s o", "k a z a",
            "k a s a", "s e d o", "Z e l o", "g a t o", "g e R a", "k i l o", "k w a~ d o", "k a~ p o", "b o~",
            "m a~ e", "k a f E", "a n o" };
        Assert.Equal(words.Select((w, i) => (i + 2) + " [" + w + "] " + phones[i]),
            File.ReadAllLines(dict).Skip(2));
        File.Delete(list);
        File.Delete(dict);
    }
}
