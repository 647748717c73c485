using System;
using System.Text;
using System.IO;
using System.Runtime.InteropServices;
using MyUtils;

namespace GarleDex
{
    /// <summary>
    /// Grammar类用来处理语法规则转换的相关API相关
    /// </summary>
    public class Grammar
    {
        /// <summary>
        /// 用来将符合Julius要求的 basename.grammar以及basename.voca 文件转换为dfa文件
        /// </summary>
        /// <param name="grammar">grammar的路径+文件名,后缀''必须是.grammar''</param>
        /// <param name="voca">vocabulary的路径+文件名,后缀''必须是.voca''</param>
        /// <param name="dfaOut">目标dfa文件的路径+文件名,后缀''必须是.dfa''</param>
        /// <returns>true表示转换成功</returns>
        [return: MarshalAs(UnmanagedType.U1)]
        unsafe public static bool genDfa(string grammar, string voca, string dfaOut)
        {

            // The native converter writes an intermediate header file in the working directory; it
            // is removed afterwards whether or not conversion succeeded.
            FileInfo tempdFile = null;
            string tempFile;
            tempFile = "tmp.h";
            //中间文件,不是库的接口需要.
            bool repVal = false;

            //将C#类型转换为Native类型
            int retVal = Module1.gen_dfa(Util.string2Char(grammar), Util.string2Char(voca), Util.string2Char(dfaOut), Util.string2Char(tempFile));
            // The native call reports success as any nonzero value.
            repVal = retVal != 0;

            // The path is relative, so it resolves against the current working directory at call
            // time.
            tempdFile = new FileInfo(tempFile);

            if (tempdFile.Exists)
            {
                tempdFile.Delete();
            }


            return repVal;
        }


        /// <summary>
        /// 与genDfa等同,为屏蔽不是必须的中间文件可以调用这个方法
        /// 即调用genDfa(@"d:\test",......)直接灌入basename
        /// </summary>
        /// <param name="prefix">test.grammar以及test.voca程序会自动的分别加上后缀名,用此方法可以不用分别提供和后缀名拼起来</param>
        /// <returns>true表示转换成功</returns>
        [return: MarshalAs(UnmanagedType.U1)]
        unsafe public static bool genDfa(string prefix)
        {

            // With prefix "d:\test" this reads d:\test.grammar and d:\test.voca and writes
            // d:\test.dfa.
            return genDfa(prefix + ".grammar", prefix + ".voca", prefix + ".dfa");

        }

        /// <summary>
        /// 将XML文件转换为Dfa相关的文件
        /// </summary>
        /// <param name="xmlFileName">输入文件, XML格式的语法规则文件</param>
        /// <param name="grammarFileName">输出文件, 转换后的XXX.grammar文件</param>
        /// <param name="dfaFileName">输出文件, 转换后的XXX.dfa文件</param>
        /// <param name="vocaFileName">输出文件, 转换后的XXX.voca文件</param>
        /// <param name="dictFileName">输出文件, 转换后的XXX.dict文件</param>
        /// <returns>true表示转换成功</returns>
        [return:MarshalAs(UnmanagedType.U1)]

        unsafe public static bool ConvertXML2dfa(string xmlFileName,
                                                string grammarFileName, string dfaFileName,
                                                string vocaFileName, string dictFileName)
        {
            // Produces the grammar, voca and dict files first; the dfa step depends on grammar and
            // voca already existing.
            XML2grammarConverter.SAPIXML2grammar.Convert(xmlFileName, grammarFileName, vocaFileName, dictFileName);

            // The result is that of the dfa step.
            bool repVal = genDfa(grammarFileName, vocaFileName, dfaFileName);

            return repVal;
        }

        /// <summary>
        /// 与ConvertXML2dfa等同,为屏蔽不是必须的中间文件可以调用这个方法
        /// 即调用ConvertXML2dfa(@"d:\test",...)直接灌入basename
        /// </summary>
        /// <param name="prefix">
        /// test.xml test.grammar test.voca test.dict以及test.dfa程序会自动的分别加上后缀名,
        /// 用此方法可以不用分别提供和后缀名拼起来
        /// </param>
        /// <returns>true表示转换成功</returns>
        [return :MarshalAs(UnmanagedType.U1)]

        unsafe public static bool ConvertXML2dfa(string prefix)
        {
            // Argument order differs from the suffix order: grammar, dfa, voca, dict.
            return ConvertXML2dfa(prefix + ".xml", prefix + ".grammar", prefix + ".dfa", prefix + ".voca", prefix + ".dict");
        }

    }
}
