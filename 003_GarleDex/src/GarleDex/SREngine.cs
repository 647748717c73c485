using System;
using System.Runtime.InteropServices;
using MyUtils;

namespace GarleDex
{
    /// <summary>
    /// SREngine用来实现speech recognition engine的API封装
    /// </summary>
    unsafe public class SREngine : IDisposable
    {
        unsafe private __Recog__* recog;
        unsafe private __Jconf__* jconf;
        /// <summary>
        /// True until the first grammar is added, which replaces those the engine started with.
        /// </summary>
        private bool isFirstTime = true;
		

        /// <summary>
        /// Static, so one callback is shared by every engine instance.
        /// </summary>
        static private OnRecognitionDele onRecog =null;

        /// <summary>
        /// 识别回调,将在识别到一句话后调用
        /// </summary>
        static public OnRecognitionDele OnRecognition 
        {
            get
            {
                return onRecog;
            }
            set
            {
                onRecog = value;
            }
        }

        private OnSpeechReadyDele onSpeechReadyRecog = null;

        public OnSpeechReadyDele OnSpeechReady 
        {
            get
            {
                return onSpeechReadyRecog;
            }
            set
            {
                onSpeechReadyRecog = value;
            }    
        }

        unsafe public SREngine()
        {
            // The configuration is attached to the recognizer, which frees it with itself.
            recog = Module1.j_recog_new();
            jconf = Module1.j_jconf_new();
            recog->jconf = jconf;
        }

        /// <summary>
        /// Creates the engine from its configuration file, with the first recognition process set
        /// up for the language model the file names, so that loadGrammar and addGrammar work on it.
        /// </summary>
        /// <param name="jconfFile">the engine's configuration file</param>
        unsafe public SREngine(string jconfFile)
        {
            jconf = Module1.j_config_load_file_new(Util.string2Char(jconfFile));
            if (jconf == null)
            {
                throw new ArgumentException("Cannot read the engine configuration " + jconfFile);
            }
            recog = Module1.j_create_instance_from_jconf(jconf);
        }

        /// <summary>
        /// Starts recognition on a background thread: OnSpeechReady is called whenever the engine
        /// waits for speech, OnRecognition with each recognized sentence; stopRecognition ends it.
        /// </summary>
        unsafe public void startRecognition()
        {
            // The stream is open once this returns, so stopRecognition can end it at once.
            Module1.j_open_stream(recog);
            System.Threading.Thread thread = new System.Threading.Thread(recognize);
            thread.IsBackground = true;
            thread.Start();
        }

        unsafe private void recognize()
        {
            int ret = 0;
            while (ret >= 0)
            {
                if (onSpeechReadyRecog != null)
                {
                    onSpeechReadyRecog();
                }
                ret = Module1.j_recognize_utterance(recog);
                if (ret == 1 && onRecog != null)
                {
                    RECOG_RESULT* result = &recog->process_list->result;
                    onRecog(new RecoResult(new string(result->sentence), result->confidence));
                }
            }
        }

        unsafe private void __Dispose() 
        {
            // Frees the recognizer and its configuration, once.
            if (recog != null)
            {
                Module1.j_recog_free(recog);
                recog = null;
            }
        }

        /// <summary>
        /// .Net Framework显然不支持这样的析构函数!!~~~
        /// </summary>

        unsafe public void dSREngine() 
        {
            __Dispose();
        }

        /// <summary>
        /// 当一次识别完成后,将调用stopRecognition退出,实际上也可以实时调用
        /// 该方法将调用Module1.j_request_terminate()结束当前正在识别的句子(如果有正在识别的)
        /// </summary>

        unsafe public void stopRecognition()
        {
            // Termination is requested only while processing is active, so calling this when idle
            // does nothing.
            if (recog->process_active == 1)
            {
                Module1.j_request_terminate(recog);
            }
        }

        /// <summary>
        /// 添加grammar
        /// 加载dfa以及dict文件+语法规则字符串
        /// </summary>
        /// <param name="name">Grammar Name Such As "GRAM_NAME0" </param>
        /// <param name="dictFile">与Grammar相关的Dict文件</param>
        /// <param name="dfaFile">对应于Grammar的Dfa文件</param>
        /// <returns>成功返回true,失败返回false(已知有可能有文件找不到时返回false)</returns>
        [return: MarshalAs(UnmanagedType.U1)]
        unsafe public bool addGrammar(string name, string dictFile, string dfaFile)
        {
            // Returns false early because the process list below is read through this pointer.
            if (recog == null)
            {
                return false;
            }

            WORD_INFO* tmpWInfo;
            DFA_INFO* tmpDfaInfo;
            // Only the first recognition process receives the grammar.
            __recogprocess__* proc = recog->process_list;
            byte ret;
            // The language model type of that process decides whether a dfa is loaded alongside
            // the dictionary.
            int mode = proc->lmconf->type;
            sbyte* gramName, dictFile_tmp, dfaFile_tmp;

            gramName = Util.string2Char(name);
            dictFile_tmp = Util.string2Char(dictFile);
            dfaFile_tmp = Util.string2Char(dfaFile);

            switch ((LmType)mode)
            {
                case LmType.LM_DFA_GRAMMAR:
                    //没有转换文件还是可行的,只要grammar以及voca文件存在

                    tmpWInfo = Module1.word_info_new();
                    tmpDfaInfo = Module1.dfa_info_new();
                    // The boolean result is mapped to 1 or 0 and then compared with the success
                    // code.
                    ret = (byte)((Module1.read_dict_and_dfa(tmpWInfo, tmpDfaInfo, dictFile_tmp,
                                                dfaFile_tmp, proc) == true) ? 1 : 0);
                    if (ret != (int)ReadFileRetVal.READFILE_SUCCESS)
                    {
                        // Both structures are freed on failure because nothing has taken ownership
                        // of them yet.
                        Module1.word_info_free(tmpWInfo);
                        Module1.dfa_info_free(tmpDfaInfo);
                        return false;
                    }

                    break;
                case LmType.LM_PROB:
                    tmpWInfo = Module1.word_info_new();
                    // Probabilistic models need only the dictionary, so no dfa is passed or kept.
                    tmpDfaInfo = null;
                    ret = (byte)((Module1.read_dict_and_dfa(tmpWInfo, null, dictFile_tmp, null, proc) == true) ? 1 : 0);
                    if (ret != (int)ReadFileRetVal.READFILE_SUCCESS)
                    {
                        Module1.word_info_free(tmpWInfo);
                        return false;
                    }
                    break;
                default:
                    return false;
            }

            // Only the first call removes the grammars the engine started with; later ones add.
            if (isFirstTime == true)
            {
                Module1.multigram_delete_all(proc->lm_root);
                isFirstTime = false;
            }
            // After this the grammar list owns the word and dfa structures.
            Module1.multigram_add(tmpDfaInfo, tmpWInfo, gramName, proc->lm_root);

            // The update is scheduled here and takes effect when the recognizer applies it, not
            // immediately.
            Module1.schedule_grammar_update(recog);
            proc->active = 1;
            return true;
        }

        /// <summary>
        /// 静态加载一个现成的grammar-dfa组合进行识别    
        /// </summary>
        /// <param name="xmlFile">XML格式的grammar文件</param>
        /// <returns>false when the conversion or the load fails</returns>
        public bool loadGrammar(string xmlFile) 
        {
            // Output names are appended to the full xml name, so "a.xml" yields "a.xml.dict" and
            // "a.xml.dfa".
            bool converted = Grammar.ConvertXML2dfa(xmlFile, xmlFile + ".grammar",
                                    xmlFile + ".dfa",
                                    xmlFile + ".voca",
                                    xmlFile + ".dict");
            return addGrammar("nova", xmlFile + ".dict",
                                xmlFile + ".dfa") && converted;
        }

        /// <summary>
        /// Dispose函数系统库自带的释放函数实现
        /// </summary>
        /// <param name="isDispose">布尔参数表示是否由Dispose方法调用</param>
        protected virtual void Dispose([MarshalAs(UnmanagedType.U1)] bool isDispose)
        {
            // Native memory is released only on explicit Dispose; there is no finalizer in this
            // class that frees it.
            if (isDispose)
            {
                __Dispose();
            }
        }

        /// <summary>
        /// 实现IDisposable中的Dispose方法
        /// </summary>
        public void Dispose()
        {
            Dispose(true);
            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// 与识别回调紧密相关,定义回到函数原型
        /// </summary>
        /// <param name="result">识别结果数组,可以有多个语句(目前不同streaming之间的word不能分开)</param>
        public delegate void OnRecognitionDele(RecoResult result);
        public delegate void OnSpeechReadyDele();

    }
}
