/*
 * Gives C# code a single application object and a set of forms, in the shape Visual Basic projects
 * get from My. The Application property creates its MyApplication on first read and returns that
 * same object afterwards. Forms is one MyForms made with the class, and its formMain property
 * always hands back a live H_Name.formMain instance.
 */
namespace Master_Test.My {
    
    
    // The C# counterpart of the My.Application and My.Forms that the VB compiler supplies.
    [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
    internal static class MyProject {
        
        /// <summary>
        /// Stays null until Application is first read, and later reads return that same instance.
        /// </summary>
        private static MyApplication m_Application;
        
        private static readonly MyForms m_Forms = new MyForms();
        
        internal static MyApplication Application {
            [global::System.Diagnostics.DebuggerHiddenAttribute()]
            get {
                if (m_Application == null) {
                    m_Application = new MyApplication();
                }
                return m_Application;
            }
        }
        
        internal static MyForms Forms {
            [global::System.Diagnostics.DebuggerHiddenAttribute()]
            get {
                return m_Forms;
            }
        }
        
        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Never)]
        internal sealed class MyForms {
            
            /// <summary>
            /// Null until formMain is first read.
            /// </summary>
            private global::H_Name.formMain m_formMain;
            
            // Master_Test's main form is H-Name's formMain; a disposed one is made anew.
            public global::H_Name.formMain formMain {
                [global::System.Diagnostics.DebuggerHiddenAttribute()]
                get {
                    // A closed form is disposed and cannot be shown again, so the next read builds
                    // a new formMain instead of returning the dead one.
                    if (m_formMain == null || m_formMain.IsDisposed) {
                        m_formMain = new global::H_Name.formMain();
                    }
                    return m_formMain;
                }
            }
        }
    }
}
