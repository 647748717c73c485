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
            File.WriteAllText("g.xml", "<GRAMMAR><RULE NAME=\"abrir\"><P>abrir chrome</P></RULE>" +
                "<RULE><L PROPNAME=\"cor\"><P>azul</P><P>santa bárbara</P></L></RULE></GRAMMAR>");
            SAPIXML2grammar.Convert("g");

            Assert.Equal(new[] { "S : NS_E ABRIR_R NS_B", "S : NS_E R1_R NS_B",
                "ABRIR_R : CHROME ABRIR ", "R1_R : COR_L " }, File.ReadAllLines("g.grammar"));
            Assert.Equal(new[] { "#NS_B", "#NS_E", "#ABRIR", "#CHROME", "#COR_L" }, File.ReadAllLines("g.voca"));
            Assert.Equal(new[] { "0 [<s>] sil", "1 [</s>] sil", "2 [abrir] a b r i r", "3 [chrome] S r o m e",
                "4 [azul] a z u l", "4 [santa bárbara] s a~ t a b a r b a r a" }, File.ReadAllLines("g.dict"));
            Assert.Equal(new[] { "g.dict", "g.grammar", "g.voca", "g.xml" },
                Directory.GetFiles(".").Select(Path.GetFileName).OrderBy(f => f, StringComparer.Ordinal));
        }
        finally
        {
            Directory.SetCurrentDirectory(old);
            Directory.Delete(dir, true);
        }
    }

    [Theory]
    [InlineData("chave", "S a v e")]
    [InlineData("filho", "f i L o")]
    [InlineData("vinho", "v i J o")]
    [InlineData("carro", "k a R o")]
    [InlineData("rato", "R a t o")]
    [InlineData("honra", "o~ R a")]
    [InlineData("passo", "p a s o")]
    [InlineData("casa", "k a z a")]
    [InlineData("caça", "k a s a")]
    [InlineData("cedo", "s e d o")]
    [InlineData("gelo", "Z e l o")]
    [InlineData("gato", "g a t o")]
    [InlineData("guerra", "g e R a")]
    [InlineData("quilo", "k i l o")]
    [InlineData("quando", "k w a~ d o")]
    [InlineData("campo", "k a~ p o")]
    [InlineData("bom", "b o~")]
    [InlineData("mãe", "m a~ e")]
    [InlineData("café", "k a f E")]
    [InlineData("ano", "a n o")]
    public void PhonesFollowThePortugueseSpelling(string word, string phones)
    {
        Assert.Equal(phones, G2P.Phones(word));
    }
}
