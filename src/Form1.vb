''' <summary>
''' Main window of the reader. It holds two copies of the text. One is a per-chapter table, built
''' each time the drop-down changes. The other is the full text, built each time a search runs. Both
''' list chapters 1 to 11 and then the preamble, in the same order as the drop-down items.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' InitializeComponent must run here, before Load. Load selects item 0 of the drop-down, and
    ''' the items are only added inside InitializeComponent.
    ''' </summary>
    Public Sub New()
        ' MyBase.New runs the base Form constructor first, so the form object exists before
        ' InitializeComponent creates the drop-down, the text box and the menu items and adds them
        ' to it.
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加してください

    End Sub

    ''' <summary>
    ''' Entry point. It runs the message loop on the default Form1 instance, and the loop ends when
    ''' that form closes.
    ''' </summary>
    Shared Sub Main()
        ' My.Forms.Form1 creates the default instance on first access, which runs New and so
        ' InitializeComponent before Run shows the form and Load fires. MenuExit_Click closes this
        ' same instance through Me, and Main returns once Run comes back.
        Application.Run(My.Forms.Form1)
    End Sub

    'フォーム Load 
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting the index raises SelectedIndexChanged, which fills the text box with chapter 1.
        ' Without this the box stays empty until the user picks an item.
        ComboBox1.SelectedIndex = 0
    End Sub

    'コンボボックス SelectedIndexChanged 
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Twelve slots, 0 to 11: chapters 1 to 11, then the preamble in slot 11. The slot is
        ' chosen from SelectedIndex, so the slot order must match the drop-down item order. The
        ' handler runs only when the index changes. After a search has put the full text in the
        ' box, picking the item that is already selected does not bring its chapter back.
        Dim content_chap(11) As String

        'テキスト
        content_chap(0) = "第１章　天皇" & vbCrLf & vbCrLf _
                    & "[第１条]　" & vbCrLf & vbCrLf & "天皇は、日本国の象徴であり日本国民統合の象徴であつて、この地位は、主権の存する日本国民の総意に基く。" & vbCrLf & vbCrLf _
                    & "[第２条]" & vbCrLf & vbCrLf & "皇位は、世襲のものであつて、国会の議決した皇室典範の定めるところにより、これを継承する。" & vbCrLf & vbCrLf _
                    & "[第３条]" & vbCrLf & vbCrLf & "天皇の国事に関するすべての行為には、内閣の助言と承認を必要とし、内閣が、その責任を負ふ。" & vbCrLf & vbCrLf _
                    & "[第４条]　" & vbCrLf & vbCrLf & "天皇は、この憲法の定める国事に関する行為のみを行ひ、国政に関する権能を有しない。" & vbCrLf & vbCrLf _
                    & "２　天皇は、法律の定めるところにより、その国事に関する行為を委任することができる。" & vbCrLf & vbCrLf _
                    & "[第５条]　" & vbCrLf & vbCrLf & "皇室典範の定めるところにより摂政を置くときは、摂政は、天皇の名でその国事に関する行為を行ふ。この場合には、前条第一項の規定を準用する。" & vbCrLf & vbCrLf _
                    & "[第６条]　" & vbCrLf & vbCrLf & "天皇は、国会の指名に基いて、内閣総理大臣を任命する。" & vbCrLf & vbCrLf _
                    & "２　天皇は、内閣の指名に基いて、最高裁判所の長たる裁判官を任命する。" & vbCrLf & vbCrLf _
                    & "[第７条]　" & vbCrLf & vbCrLf & "天皇は、内閣の助言と承認により、国民のために、左の国事に関する行為を行ふ。" & vbCrLf & vbCrLf _
                    & "1．憲法改正、法律、政令及び条]約を公布すること。" & vbCrLf & vbCrLf _
                    & "2．国会を召集すること。" & vbCrLf & vbCrLf _
                    & "3．衆議院を解散すること。" & vbCrLf & vbCrLf _
                    & "4．国会議員の総選挙の施行を公示すること。" & vbCrLf & vbCrLf _
                    & "5．国務大臣及び法律の定めるその他の官吏の任免並びに全権委任状及び大使及び公使の" & _
                    " 信任状を認証すること。" & vbCrLf & vbCrLf _
                    & "6．大赦、特赦、減刑、刑の執行の免除及び復権を認証すること。" & vbCrLf & vbCrLf _
                    & "7．栄典を授与すること。" & vbCrLf & vbCrLf _
                    & "8．批准書及び法律の定めるその他の外交文書を認証すること。" & vbCrLf & vbCrLf _
                    & "9．外国の大使及び公使を接受すること。" & vbCrLf & vbCrLf _
                    & "10．儀式を行ふこと。" & vbCrLf & vbCrLf _
                    & "[第８条]　" & vbCrLf & vbCrLf & "皇室に財産を譲り渡し、又は皇室が、財産を譲り受け、若しくは賜与することは、国会の議決に基かなければならない。" & vbCrLf & vbCrLf

        ' Slot 1 is drop-down index 1, so item_num is 2 and Case 2 shows it. Each article starts
        ' with a bracketed marker line, then a blank line, then the body. Later paragraphs of the
        ' same article open with a full-width numeral instead of a marker. Lines are joined with
        ' vbCrLf, the pair a multi-line text box needs to break a line.
        content_chap(1) = "第２章　戦争の放棄" & vbCrLf & vbCrLf _
                    & "[第９条]　" & vbCrLf & vbCrLf & "日本国民は、正義と秩序を基調とする国際平和を誠実に希求し、国権の発動たる戦争と、武力による威嚇又は武力の行使は、国際紛争を解決する手段としては、永久にこれを放棄する。" & vbCrLf & vbCrLf _
                    & "２　前項の目的を達するため、陸海空軍その他の戦力は、これを保持しない。国の交戦権は、これを認めない。" & vbCrLf & vbCrLf

        ' Slot 2 holds articles 10 to 40, the most articles of any slot. From article 10 on, the
        ' markers use ASCII digits, while articles 1 to 9 use full-width digits. The search passes
        ' no option that ignores width, so a keyword has to use the same digit width as the marker
        ' it looks for.
        content_chap(2) = "第３章　国民の権利及び義務" & vbCrLf & vbCrLf _
                    & "[第10条]　" & vbCrLf & vbCrLf & "日本国民たる要件は、法律でこれを定める。" & vbCrLf & vbCrLf _
                    & "[第11条]　" & vbCrLf & vbCrLf & "国民は、すべての基本的人権の享有を妨げられない。この憲法が国民に保障する基本的人権は、侵すことのできない永久の権利として、現在及び将来の国民に与へられる。" & vbCrLf & vbCrLf _
                    & "[第12条]　" & vbCrLf & vbCrLf & "この憲法が国民に保障する自由及び権利は、国民の不断の努力によつて、これを保持しなければならない。又、国民は、これを濫用してはならないのであつて、常に公共の福祉のためにこれを利用する責任を負ふ。" & vbCrLf & vbCrLf _
                    & "[第13条]　" & vbCrLf & vbCrLf & "すべて国民は、個人として尊重される。生命、自由及び幸福追求に対する国民の権利については、公共の福祉に反しない限り、立法その他の国政の上で、最大の尊重を必要とする。" & vbCrLf & vbCrLf _
                    & "[第14条]　" & vbCrLf & vbCrLf & "すべて国民は、法の下に平等であつて、人種、信条、性別、社会的身分又は門地により、政治的、経済的又は社会的関係において、差別されない。" & vbCrLf & vbCrLf _
                    & "２　華族その他の貴族の制度は、これを認めない。" & vbCrLf & vbCrLf _
                    & "３　栄誉、勲章その他の栄典の授与は、いかなる特権も伴はない。栄典の授与は、現にこれを有し、又は将来これを受ける者の一代に限り、その効力を有する。" & vbCrLf & vbCrLf _
                    & "[第15条]　" & vbCrLf & vbCrLf & "公務員を選定し、及びこれを罷免することは、国民固有の権利である。" & vbCrLf & vbCrLf _
                    & "２　すべて公務員は、全体の奉仕者であつて、一部の奉仕者ではない。" & vbCrLf & vbCrLf _
                    & "３　公務員の選挙については、成年者による普通選挙を保障する。" & vbCrLf & vbCrLf _
                    & "４　すべて選挙における投票の秘密は、これを侵してはならない。選挙人は、その選択に関し公的にも私的にも責任を問はれない。" & vbCrLf & vbCrLf _
                    & "[第16条]　" & vbCrLf & vbCrLf & "何人も、損害の救済、公務員の罷免、法律、命令又は規則の制定、廃止又は改正その他の事項に関し、平穏に請願する権利を有し、何人も、かかる請願をしたためにいかなる差別待遇も受けない。" & vbCrLf & vbCrLf _
                    & "[第17条]　" & vbCrLf & vbCrLf & "何人も、公務員の不法行為により、損害を受けたときは、法律の定めるところにより、国又は公共団体に、その賠償を求めることができる。" & vbCrLf & vbCrLf _
                    & "[第18条]　" & vbCrLf & vbCrLf & "何人も、いかなる奴隷的拘束も受けない。又、犯罪に因る処罰の場合を除いては、その意に反する苦役に服させられない。" & vbCrLf & vbCrLf _
                    & "[第19条]　" & vbCrLf & vbCrLf & "思想及び良心の自由は、これを侵してはならない。" & vbCrLf & vbCrLf _
                    & "[第20条]　" & vbCrLf & vbCrLf & "信教の自由は、何人に対してもこれを保障する。いかなる宗教団体も、国から特権を受け、又は政治上の権力を行使してはならない。" & vbCrLf & vbCrLf _
                    & "２　何人も、宗教上の行為、祝典、儀式又は行事に参加することを強制されない。" & vbCrLf & vbCrLf _
                    & "３　国及びその機関は、宗教教育その他いかなる宗教的活動もしてはならない。" & vbCrLf & vbCrLf _
                    & "[第21条]　" & vbCrLf & vbCrLf & "集会、結社及び言論、出版その他一切の表現の自由は、これを保障する。" & vbCrLf & vbCrLf _
                    & "２　検閲は、これをしてはならない。通信の秘密は、これを侵してはならない。" & vbCrLf & vbCrLf _
                    & "[第22条]　" & vbCrLf & vbCrLf & "何人も、公共の福祉に反しない限り、居住、移転及び職業選択の自由を有する。" & vbCrLf & vbCrLf _
                    & "２　何人も、外国に移住し、又は国籍を離脱する自由を侵されない。" & vbCrLf & vbCrLf _
                    & "[第23条]　" & vbCrLf & vbCrLf & "学問の自由は、これを保障する。" & vbCrLf & vbCrLf _
                    & "[第24条]　" & vbCrLf & vbCrLf & "婚姻は、両性の合意のみに基いて成立し、夫婦が同等の権利を有することを基本として、相互の協力により、維持されなければならない。" & vbCrLf & vbCrLf _
                    & "２　配偶者の選択、財産権、相続、住居の選定、離婚並びに婚姻及び家族に関するその他の事項に関しては、法律は、個人の尊厳と両性の本質的平等に立脚して、制定されなければならない。" & vbCrLf & vbCrLf _
                    & "[第25条]　" & vbCrLf & vbCrLf & "すべて国民は、健康で文化的な最低限度の生活を営む権利を有する。" & vbCrLf & vbCrLf _
                    & "２　国は、すべての生活部面について、社会福祉、社会保障及び公衆衛生の向上及び増進に努めなければならない。" & vbCrLf & vbCrLf _
                    & "[第26条]　" & vbCrLf & vbCrLf & "すべて国民は、法律の定めるところにより、その能力に応じて、ひとしく教育を受ける権利を有する。" & vbCrLf & vbCrLf _
                    & "２　すべて国民は、法律の定めるところにより、その保護する子女に普通教育を受けさせる義務を負ふ。義務教育は、これを無償とする。" & vbCrLf & vbCrLf _
                    & "[第27条]　" & vbCrLf & vbCrLf & "すべて国民は、勤労の権利を有し、義務を負ふ。" & vbCrLf & vbCrLf _
                    & "２　賃金、就業時間、休息その他の勤労条]件に関する基準は、法律でこれを定める。" & vbCrLf & vbCrLf _
                    & "３　児童は、これを酷使してはならない。" & vbCrLf & vbCrLf _
                    & "[第28条]　" & vbCrLf & vbCrLf & "勤労者の団結する権利及び団体交渉その他の団体行動をする権利は、これを保障する。" & vbCrLf & vbCrLf _
                    & "[第29条]　" & vbCrLf & vbCrLf & "財産権は、これを侵してはならない。" & vbCrLf & vbCrLf _
                    & "２　財産権の内容は、公共の福祉に適合するやうに、法律でこれを定める。" & vbCrLf & vbCrLf _
                    & "３　私有財産は、正当な補償の下に、これを公共のために用ひることができる。" & vbCrLf & vbCrLf _
                    & "[第30条]　" & vbCrLf & vbCrLf & "国民は、法律の定めるところにより、納税の義務を負ふ。" & vbCrLf & vbCrLf _
                    & "[第31条]　" & vbCrLf & vbCrLf & "何人も、法律の定める手続によらなければ、その生命若しくは自由を奪はれ、又はその他の刑罰を科せられない。" & vbCrLf & vbCrLf _
                    & "[第32条]　" & vbCrLf & vbCrLf & "何人も、裁判所において裁判を受ける権利を奪はれない。" & vbCrLf & vbCrLf _
                    & "[第33条]　" & vbCrLf & vbCrLf & "何人も、現行犯として逮捕される場合を除いては、権限を有する司法官憲が発し、且つ理由となつてゐる犯罪を明示する令状によらなければ、逮捕されない。" & vbCrLf & vbCrLf _
                    & "[第34条]　" & vbCrLf & vbCrLf & "何人も、理由を直ちに告げられ、且つ、直ちに弁護人に依頼する権利を与へられなければ、抑留又は拘禁されない。又、何人も、正当な理由がなければ、拘禁されず、要求があれば、その理由は、直ちに本人及びその弁護人の出席する公開の法廷で示されなければならない。" & vbCrLf & vbCrLf _
                    & "[第35条]　" & vbCrLf & vbCrLf & "何人も、その住居、書類及び所持品について、侵入、捜索及び押収を受けることのない権利は、[第33条]の場合を除いては、正当な理由に基いて発せられ、且つ捜索する場所及び押収する物を明示する令状がなければ、侵されない。" & vbCrLf & vbCrLf _
                    & "２　捜索又は押収は、権限を有する司法官憲が発する各別の令状により、これを行ふ。" & vbCrLf & vbCrLf _
                    & "[第36条]　" & vbCrLf & vbCrLf & "公務員による拷問及び残虐な刑罰は、絶対にこれを禁ずる。" & vbCrLf & vbCrLf _
                    & "[第37条]　" & vbCrLf & vbCrLf & "すべて刑事事件においては、被告人は、公平な裁判所の迅速な公開裁判を受ける権利を有する。" & vbCrLf & vbCrLf _
                    & "２　刑事被告人は、すべての証人に対して審問する機会を充分に与へられ、又、公費で自己のために強制的手続により証人を求める権利を有する。" & vbCrLf & vbCrLf _
                    & "３　刑事被告人は、いかなる場合にも、資格を有する弁護人を依頼することができる。被告人が自らこれを依頼することができないときは、国でこれを附する。" & vbCrLf & vbCrLf _
                    & "[第38条]　" & vbCrLf & vbCrLf & "何人も、自己に不利益な供述を強要されない。" & vbCrLf & vbCrLf _
                    & "２　強制、拷問若しくは脅迫による自白又は不当に長く抑留若しくは拘禁された後の自白は、これを証拠とすることができない。" & vbCrLf & vbCrLf _
                    & "３　何人も、自己に不利益な唯一の証拠が本人の自白である場合には、有罪とされ、又は刑罰を科せられない。" & vbCrLf & vbCrLf _
                    & "[第39条]　" & vbCrLf & vbCrLf & "何人も、実行の時に適法であつた行為又は既に無罪とされた行為については、刑事上の責任を問はれない。又、同一の犯罪について、重ねて刑事上の責任を問はれない。" & vbCrLf & vbCrLf _
                    & "[第40条]　" & vbCrLf & vbCrLf & "何人も、抑留又は拘禁された後、無罪の裁判を受けたときは、法律の定めるところにより、国にその補償を求めることができる。" & vbCrLf & vbCrLf

        ' Slot 3 holds articles 41 to 64, shown for index 3 through Case 4. Figures in this
        ' chapter also mix widths: day counts such as 40 use ASCII digits, and fractions and terms
        ' use full-width digits. A keyword matches only the form that appears in the string.
        content_chap(3) = "第４章　国会" & vbCrLf & vbCrLf _
                    & "[第41条]　" & vbCrLf & vbCrLf & "国会は、国権の最高機関であつて、国の唯一の立法機関である。" & vbCrLf & vbCrLf _
                    & "[第42条]　" & vbCrLf & vbCrLf & "国会は、衆議院及び参議院の両議院でこれを構成する。" & vbCrLf & vbCrLf _
                    & "[第43条]　" & vbCrLf & vbCrLf & "両議院は、全国民を代表する選挙された議員でこれを組織する。" & vbCrLf & vbCrLf _
                    & "２　両議院の議員の定数は、法律でこれを定める。" & vbCrLf & vbCrLf _
                    & "[第44条]　" & vbCrLf & vbCrLf & "両議院の議員及びその選挙人の資格は、法律でこれを定める。但し、人種、信条]、性別、社会的身分、門地、教育、財産又は収入によつて差別してはならない。" & vbCrLf & vbCrLf _
                    & "[第45条]　" & vbCrLf & vbCrLf & "衆議院議員の任期は、４年とする。但し、衆議院解散の場合には、その期間満了前に終了する。" & vbCrLf & vbCrLf _
                    & "[第46条]　" & vbCrLf & vbCrLf & "参議院議員の任期は、６年とし、３年ごとに議員の半数を改選する。" & vbCrLf & vbCrLf _
                    & "[第47条]　" & vbCrLf & vbCrLf & "選挙区、投票の方法その他両議院の議員の選挙に関する事項は、法律でこれを定める。" & vbCrLf & vbCrLf _
                    & "[第48条]　" & vbCrLf & vbCrLf & "何人も、同時に両議院の議員たることはできない。" & vbCrLf & vbCrLf _
                    & "[第49条]　" & vbCrLf & vbCrLf & "両議院の議員は、法律の定めるところにより、国庫から相当額の歳費を受ける。" & vbCrLf & vbCrLf _
                    & "[第50条]　" & vbCrLf & vbCrLf & "両議院の議員は、法律の定める場合を除いては、国会の会期中逮捕されず、会期前に逮捕された議員は、その議院の要求があれば、会期中これを釈放しなければならない。" & vbCrLf & vbCrLf _
                    & "[第51条]　" & vbCrLf & vbCrLf & "両議院の議員は、議院で行った演説、討論又は表決について、院外で責任を問はれない。　" & vbCrLf & vbCrLf _
                    & "[第52条]　" & vbCrLf & vbCrLf & "国会の常会は、毎年一回これを召集する。" & vbCrLf & vbCrLf _
                    & "[第53条]　" & vbCrLf & vbCrLf & "内閣は、国会の臨時会の召集を決定することができる。いづれかの議院の総議員の４分の１以上の要求があれば、内閣は、その召集を決定しなければならない。" & vbCrLf & vbCrLf _
                    & "[第54条]　" & vbCrLf & vbCrLf & "衆議院が解散されたときは、解散の日から40日以内に、衆議院議員の総選挙を行ひ、その選挙の日から30日以内に、国会を召集しなければならない。" & vbCrLf & vbCrLf _
                    & "２　衆議院が解散されたときは、参議院は、同時に閉会となる。但し、内閣は、国に緊急の必要があるときは、参議院の緊急集会を求めることができる。" & vbCrLf & vbCrLf _
                    & "３　前項但書の緊急集会において採られた措置は、臨時のものであつて、次の国会開会の後10日以内に、衆議院の同意がない場合には、その効力を失ふ。" & vbCrLf & vbCrLf _
                    & "[第55条]　" & vbCrLf & vbCrLf & "両議院は、各々その議員の資格に関する争訟を裁判する。但し、議員の議席を失はせるには、出席議員の３分の２以上の多数による議決を必要とする。" & vbCrLf & vbCrLf _
                    & "[第56条]　" & vbCrLf & vbCrLf & "両議院は、各々その総議員の３分の１以上の出席がなければ、議事を開き、議決することができない。" & vbCrLf & vbCrLf _
                    & "２　両議院の議事は、この憲法に特別の定のある場合を除いては、出席議員の過半数でこれを決し、可否同数のときは、議長の決するところによる。" & vbCrLf & vbCrLf _
                    & "[第57条]　" & vbCrLf & vbCrLf & "両議院の会議は、公開とする。但し、出席議員の３分の２以上の多数で議決したときは、秘密会を開くことができる。" & vbCrLf & vbCrLf _
                    & "２　両議院は、各々その会議の記録を保存し、秘密会の記録の中で特に秘密を要すると認められるもの以外は、これを公表し、且つ一般に頒布しなければならない。" & vbCrLf & vbCrLf _
                    & "３　出席議員の５分の１以上の要求があれば、各議員の表決は、これを会議録に記載しなければならない。" & vbCrLf & vbCrLf _
                    & "[第58条]　" & vbCrLf & vbCrLf & "両議院は、各々その議長その他の役員を選任する。" & vbCrLf & vbCrLf _
                    & "２　両議院は、各々その会議その他の手続及び内部の規律に関する規則を定め、又、院内の秩序をみだした議員を懲罰することができる。但し、議員を除名するには、出席議員の３分の２以上の多数による議決を必要とする。" & vbCrLf & vbCrLf _
                    & "[第59条]　" & vbCrLf & vbCrLf & "法律案は、この憲法に特別の定のある場合を除いては、両議院で可決したとき法律となる。" & vbCrLf & vbCrLf _
                    & "２　衆議院で可決し、参議院でこれと異なつた議決をした法律案は、衆議院で出席議員の３分の２以上の多数で再び可決したときは、法律となる。" & vbCrLf & vbCrLf _
                    & "３　前項の規定は、法律の定めるところにより、衆議院が、両議院の協議会を開くことを求めることを妨げない。" & vbCrLf & vbCrLf _
                    & "４　参議院が、衆議院の可決した法律案を受け取つた後、国会休会中の期間を除いて60日以内に、議決しないときは、衆議院は、参議院がその法律案を否決したものとみなすことができる。" & vbCrLf & vbCrLf _
                    & "[第60条]　" & vbCrLf & vbCrLf & "予算は、さきに衆議院に提出しなければならない。" & vbCrLf & vbCrLf _
                    & "２　予算について、参議院で衆議院と異なつた議決をした場合に、法律の定めるところにより、両議院の協議会を開いても意見が一致しないとき、又は参議院が、衆議院の可決した予算を受け取つた後、国会休会中の期間を除いて30日以内に、議決しないときは、衆議院の議決を国会の議決とする。" & vbCrLf & vbCrLf _
                    & "[第61条]　" & vbCrLf & vbCrLf & "条約の締結に必要な国会の承認については、前条第２項の規定を準用する。" & vbCrLf & vbCrLf _
                    & "[第62条]　" & vbCrLf & vbCrLf & "両議院は、各々国政に関する調査を行ひ、これに関して、証人の出頭及び証言並びに記録の提出を要求することができる。" & vbCrLf & vbCrLf _
                    & "[第63条]　" & vbCrLf & vbCrLf & "内閣総理大臣その他の国務大臣は、両議院の一に議席を有すると有しないとにかかはらず、何時でも議案について発言するため議院に出席することができる。又、答弁又は説明のため出席を求められたときは、出席しなければならない。" & vbCrLf & vbCrLf _
                    & "[第64条]　" & vbCrLf & vbCrLf & "国会は、罷免の訴追を受けた裁判官を裁判するため、両議院の議員で組織する弾劾裁判所を設ける。" & vbCrLf & vbCrLf _
                    & "２　弾劾に関する事項は、法律でこれを定める。" & vbCrLf & vbCrLf

        ' Slot 4 holds articles 65 to 75, shown for index 4 through Case 5. Its heading has a
        ' full-width space between the two characters of the chapter name. A keyword typed without
        ' that space matches the name in the article bodies but never this heading line.
        content_chap(4) = "第５章　内　閣" & vbCrLf & vbCrLf _
                    & "[第65条]　" & vbCrLf & vbCrLf & "行政権は、内閣に属する。" & vbCrLf & vbCrLf _
                    & "[第66条]　" & vbCrLf & vbCrLf & "内閣は、法律の定めるところにより、その首長たる内閣総理大臣及びその他の国務大臣でこれを組織する。" & vbCrLf & vbCrLf _
                    & "２　内閣総理大臣その他の国務大臣は、文民でなければならない。" & vbCrLf & vbCrLf _
                    & "３　内閣は、行政権の行使について、国会に対し連帯して責任を負ふ。" & vbCrLf & vbCrLf _
                    & "[第67条]　" & vbCrLf & vbCrLf & "内閣総理大臣は、国会議員の中から国会の議決で、これを指名する。この指名は、他のすべての案件に先だつて、これを行ふ。" & vbCrLf & vbCrLf _
                    & "２　衆議院と参議院とが異なつた指名の議決をした場合に、法律の定めるところにより、両議院の協議会を開いても意見が一致しないとき、又は衆議院が指名の議決をした後、国会休会中の期間を除いて10日以内に、参議院が、指名の議決をしないときは、衆議院の議決を国会の議決とする。" & vbCrLf & vbCrLf _
                    & "[第68条]　" & vbCrLf & vbCrLf & "内閣総理大臣は、国務大臣を任命する。但し、その過半数は、国会議員の中から選ばれなければならない。" & vbCrLf & vbCrLf _
                    & "２　内閣総理大臣は、任意に国務大臣を罷免することができる。" & vbCrLf & vbCrLf _
                    & "[第69条]　" & vbCrLf & vbCrLf & "内閣は、衆議院で不信任の決議案を可決し、又は信任の決議案を否決したときは、10日以内に衆議院が解散されない限り、総辞職をしなければならない。" & vbCrLf & vbCrLf _
                    & "[第70条]　" & vbCrLf & vbCrLf & "内閣総理大臣が欠けたとき、又は衆議院議員総選挙の後に初めて国会の召集があつたときは、内閣は、総辞職をしなければならない。" & vbCrLf & vbCrLf _
                    & "[第71条]　" & vbCrLf & vbCrLf & "前２条の場合には、内閣は、あらたに内閣総理大臣が任命されるまで引き続きその職務を行ふ。" & vbCrLf & vbCrLf _
                    & "[第72条]　" & vbCrLf & vbCrLf & "内閣総理大臣は、内閣を代表して議案を国会に提出し、一般国務及び外交関係について国会に報告し、並びに行政各部を指揮監督する。" & vbCrLf & vbCrLf _
                    & "[第73条]　" & vbCrLf & vbCrLf & "内閣は、他の一般行政事務の外、左の事務を行ふ。" & vbCrLf & vbCrLf _
                    & "1．法律を誠実に執行し、国務を総理すること。" & vbCrLf & vbCrLf _
                    & "2．外交関係を処理すること。" & vbCrLf & vbCrLf _
                    & "3．条約を締結すること。但し、事前に、時宜によつては事後に、国会の承認を経ることを必要とする。" & vbCrLf & vbCrLf _
                    & "4．法律の定める基準に従ひ、官吏に関する事務を掌理すること。" & vbCrLf & vbCrLf _
                    & "5．予算を作成して国会に提出すること。" & vbCrLf & vbCrLf _
                    & "6．この憲法及び法律の規定を実施するために、政令を制定すること。但し、政令には、特にその法律の委任がある場合を除いては、罰則を設けることができない。" & vbCrLf & vbCrLf _
                    & "7．大赦、特赦、減刑、刑の執行の免除及び復権を決定すること。" & vbCrLf & vbCrLf _
                    & "[第74条]　" & vbCrLf & vbCrLf & "法律及び政令には、すべて主任の国務大臣が署名し、内閣総理大臣が連署することを必要とする。" & vbCrLf & vbCrLf _
                    & "[第75条]　" & vbCrLf & vbCrLf & "国務大臣は、その在任中、内閣総理大臣の同意がなければ、訴追されない。但し、これがため、訴追の権利は、害されない。" & vbCrLf & vbCrLf

        ' Slot 5 holds articles 76 to 82, shown for index 5 through Case 6. Like every slot, it is
        ' rebuilt as a new string each time the handler runs, and nothing keeps it after the
        ' handler ends.
        content_chap(5) = "第６章　司法" & vbCrLf & vbCrLf _
                    & "[第76条]　" & vbCrLf & vbCrLf & "すべて司法権は、最高裁判所及び法律の定めるところにより設置する下級裁判所に属する。" & vbCrLf & vbCrLf _
                    & "２　特別裁判所は、これを設置することができない。行政機関は、終審として裁判を行ふことができない。" & vbCrLf & vbCrLf _
                    & "３　すべて裁判官は、その良心に従ひ独立してその職権を行ひ、この憲法及び法律にのみ拘束される。" & vbCrLf & vbCrLf _
                    & "[第77条]　" & vbCrLf & vbCrLf & "最高裁判所は、訴訟に関する手続、弁護士、裁判所の内部規律及び司法事務処理に関する事項について、規則を定める権限を有する。" & vbCrLf & vbCrLf _
                    & "２　検察官は、最高裁判所の定める規則に従わなければならない。" & vbCrLf & vbCrLf _
                    & "３　最高裁判所は、下級裁判所に関する規則を定める権限を、下級裁判所に委任することができる。" & vbCrLf & vbCrLf _
                    & "[第78条]　" & vbCrLf & vbCrLf & "裁判官は、裁判により、心身の故障のために職務を執ることができないと決定された場合を除いては、公の弾劾によらなければ罷免されない。裁判官の懲戒処分は、行政機関がこれを行ふことはできない。" & vbCrLf & vbCrLf _
                    & "[第79条]　" & vbCrLf & vbCrLf & "最高裁判所は、その長たる裁判官及び法律の定める員数のその他の裁判官でこれを構成し、その長たる裁判官以外の裁判官は、内閣でこれを任命する。" & vbCrLf & vbCrLf _
                    & "２　最高裁判所の裁判官の任命は、その任命後初めて行はれる衆議院議員総選挙の際国民の審査に付し、その後10年を経過した後初めて行はれる衆議院議員総選挙の際更に審査に付し、その後も同様とする。" & vbCrLf & vbCrLf _
                    & "３　前項の場合において、投票者の多数が裁判官の罷免を可とするときは、その裁判官は、罷免される。" & vbCrLf & vbCrLf _
                    & "４　審査に関する事項は、法律でこれを定める。" & vbCrLf & vbCrLf _
                    & "５　最高裁判所の裁判官は、法律の定める年齢に達した時に退官する。" & vbCrLf & vbCrLf _
                    & "６　最高裁判所の裁判官は、すべて定期に相当額の報酬を受ける。この報酬は、在任中、これを減額することができない。" & vbCrLf & vbCrLf _
                    & "[第80条]　" & vbCrLf & vbCrLf & "下級裁判所の裁判官は、最高裁判所の指名した者の名簿によつて、内閣でこれを任命する。その裁判官は、任期を10年とし、再任されることができる。但し、法律の定める年齢に達した時には退官する。" & vbCrLf & vbCrLf _
                    & "２　下級裁判所の裁判官は、すべて定期に相当額の報酬を受ける。この報酬は、在任中、これを減額することができない。" & vbCrLf & vbCrLf _
                    & "[第81条]　" & vbCrLf & vbCrLf & "最高裁判所は、一切の法律、命令、規則又は処分が憲法に適合するかしないかを決定する権限を有する終審裁判所である。" & vbCrLf & vbCrLf _
                    & "[第82条]　" & vbCrLf & vbCrLf & "裁判の対審及び判決は、公開法廷でこれを行ふ。" & vbCrLf & vbCrLf _
                    & "２　裁判所が、裁判官の全員一致で、公の秩序又は善良の風俗を害する虞があると決した場合には、対審は、公開しないでこれを行ふことができる。但し、政治犯罪、出版に関する犯罪又はこの憲法[第３章で保障する国民の権利が問題となつてゐる事件の対審は、常にこれを公開しなければならない。" & vbCrLf & vbCrLf

        ' Slot 6 holds articles 83 to 91, shown for index 6 through Case 7. One paragraph here
        ' ends with a full-width space before its line breaks. The text is not trimmed, so that
        ' space is part of what the box shows and what a search can match.
        content_chap(6) = "第７章　財政" & vbCrLf & vbCrLf _
                    & "[第83条]　" & vbCrLf & vbCrLf & "国の財政を処理する権限は、国会の議決に基いて、これを行使しなければならない。" & vbCrLf & vbCrLf _
                    & "[第84条]　" & vbCrLf & vbCrLf & "あらたに租税を課し、又は現行の租税を変更するには、法律又は法律の定める条]件によることを必要とする。" & vbCrLf & vbCrLf _
                    & "[第85条]　" & vbCrLf & vbCrLf & "国費を支出し、又は国が債務を負担するには、国会の議決に基くことを必要とする。" & vbCrLf & vbCrLf _
                    & "[第86条]　" & vbCrLf & vbCrLf & "内閣は、毎会計年度の予算を作成し、国会に提出して、その審議を受け議決を経なければならない。" & vbCrLf & vbCrLf _
                    & "[第87条]　" & vbCrLf & vbCrLf & "予見し難い予算の不足に充てるため、国会の議決に基いて予備費を設け、内閣の責任でこれを支出することができる。" & vbCrLf & vbCrLf _
                    & "２　すべて予備費の支出については、内閣は、事後に国会の承諾を得なければならない。　" & vbCrLf & vbCrLf _
                    & "[第88条]　" & vbCrLf & vbCrLf & "すべて皇室財産は、国に属する。すべて皇室の費用は、予算に計上して国会の議決を経なければならない。" & vbCrLf & vbCrLf _
                    & "[第89条]　" & vbCrLf & vbCrLf & "公金その他の公の財産は、宗教上の組織若しくは団体の使用、便益若しくは維持のため、又は公の支配に属しない慈善、教育若しくは博愛の事業に対し、これを支出し、又はその利用に供してはならない。" & vbCrLf & vbCrLf _
                    & "[第90条]　" & vbCrLf & vbCrLf & "国の収入支出の決算は、すべて毎年会計検査院がこれを検査し、内閣は、次の年度に、その検査報告とともに、これを国会に提出しなければならない。" & vbCrLf & vbCrLf _
                    & "２　会計検査院の組織及び権限は、法律でこれを定める。" & vbCrLf & vbCrLf _
                    & "[第91条]　" & vbCrLf & vbCrLf & "内閣は、国会及び国民に対し、定期に、少くとも毎年一回、国の財政状況について報告しなければならない。" & vbCrLf & vbCrLf

        ' Slot 7 holds articles 92 to 95, shown for index 7 through Case 8.
        content_chap(7) = "第８章　地方自治" & vbCrLf & vbCrLf _
                    & "[第92条]　" & vbCrLf & vbCrLf & "地方公共団体の組織及び運営に関する事項は、地方自治の本旨に基いて、法律でこれを定める。" & vbCrLf & vbCrLf _
                    & "[第93条]　" & vbCrLf & vbCrLf & "地方公共団体には、法律の定めるところにより、その議事機関として議会を設置する。" & vbCrLf & vbCrLf _
                    & "２　地方公共団体の長、その議会の議員及び法律の定めるその他の吏員は、その地方公共団体の住民が、直接これを選挙する。" & vbCrLf & vbCrLf _
                    & "[第94条]　" & vbCrLf & vbCrLf & "地方公共団体は、その財産を管理し、事務を処理し、及び行政を執行する権能を有し、法律の範囲内で条]例を制定することができる。" & vbCrLf & vbCrLf _
                    & "[第95条]　" & vbCrLf & vbCrLf & "一の地方公共団体のみに適用される特別法は、法律の定めるところにより、その地方公共団体の住民の投票においてその過半数の同意を得なければ、国会は、これを制定することができない。" & vbCrLf & vbCrLf

        ' Slot 8 holds only article 96 and its second paragraph, shown for index 8 through Case 9.
        ' Its heading uses a full-width digit for the chapter number.
        content_chap(8) = "第９章　改正" & vbCrLf & vbCrLf _
                    & "[第96条]　" & vbCrLf & vbCrLf & "この憲法の改正は、各議院の総議員の３分の２以上の賛成で、国会が、これを発議し、国民に提案してその承認を経なければならない。この承認には、特別の国民投票又は国会の定める選挙の際行はれる投票において、その過半数の賛成を必要とする。" & vbCrLf & vbCrLf _
                    & "２　憲法改正について前項の承認を経たときは、天皇は、国民の名で、この憲法と一体を成すものとして、直ちにこれを公布する。" & vbCrLf & vbCrLf

        ' Slot 9 holds articles 97 to 99, shown for index 9 through Case 10. From here on the
        ' chapter headings use ASCII digits, so a keyword for a chapter heading also has to match
        ' the digit width used in that heading.
        content_chap(9) = "第10章　最高法規" & vbCrLf & vbCrLf _
                    & "[第97条]　" & vbCrLf & vbCrLf & "この憲法が日本国民に保障する基本的人権は、人類の多年にわたる自由獲得の努力の成果であつて、これらの権利は、過去幾多の試錬に堪へ、現在及び将来の国民に対し、侵すことのできない永久の権利として信託されたものである。" & vbCrLf & vbCrLf _
                    & "[第98条]　" & vbCrLf & vbCrLf & "この憲法は、国の最高法規であつて、その条]規に反する法律、命令、詔勅及び国務に関するその他の行為の全部又は一部は、その効力を有しない。" & vbCrLf & vbCrLf _
                    & "２　日本国が締結した条]約及び確立された国際法規は、これを誠実に遵守することを必要とする。" & vbCrLf & vbCrLf _
                    & "[第99条]　" & vbCrLf & vbCrLf & "天皇又は摂政及び国務大臣、国会議員、裁判官その他の公務員は、この憲法を尊重し擁護する義務を負ふ。" & vbCrLf & vbCrLf

        ' Slot 10 holds articles 100 to 103, the last chapter, shown for index 10 through Case 11.
        ' The next slot is the preamble, and it sits after the chapters even though its drop-down
        ' item comes last.
        content_chap(10) = "第11章　補則" & vbCrLf & vbCrLf _
                    & "[第100条]　" & vbCrLf & vbCrLf & "この憲法は、公布の日から起算して６箇月を経過した日から、これを施行する。" & vbCrLf & vbCrLf _
                    & "２　この憲法を施行するために必要な法律の制定、参議院議員の選挙及び国会召集の手続並びにこの憲法を施行するために必要な準備手続は、前項の期日よりも前に、これを行ふことができる。" & vbCrLf & vbCrLf _
                    & "[第101条]　" & vbCrLf & vbCrLf & "この憲法施行の際、参議院がまだ成立してゐないときは、その成立するまての間、衆議院は、国会としての権限を行ふ。" & vbCrLf & vbCrLf _
                    & "[第102条]　" & vbCrLf & vbCrLf & "この憲法による[第一期の参議院議員のうち、その半数の者の任期は、これを３年とする。その議員は、法律の定めるところにより、これを定める。" & vbCrLf & vbCrLf _
                    & "[第103条]　" & vbCrLf & vbCrLf & "この憲法施行の際現に在職する国務大臣、衆議院議員及び裁判官並びにその他の公務員で、その地位に相応する地位がこの憲法で認められてゐる者は、法律で特別の定をした場合を除いては、この憲法施行のため、当然にはその地位を失ふことはない。但し、この憲法によつて、後任者が選挙又は任命されたときは、当然その地位を失ふ。" & vbCrLf & vbCrLf

        ' Slot 11 is the preamble. It matches the last drop-down item, the only one that is not a
        ' chapter.
        content_chap(11) = "－前文－" & vbCrLf & vbCrLf _
                    & "日本国民は、正当に選挙された国会における代表者を通じて行動し、われらとわれらの子孫のために、諸国民との協和による成果と、わが国全土にわたつて自由のもたらす恵沢を確保し、政府の行為によつて再び戦争の惨禍が起ることのないやうにすることを決意し、ここに主権が国民に存することを宣言し、この憲法を確定する。" & vbCrLf & vbCrLf _
                    & "そもそも国政は、国民の厳粛な信託によるものてあつて、その権威は国民に由来し、その権力は国民の代表者がこれを行使し、その福利は国民がこれを享受する。" & vbCrLf & vbCrLf _
                    & "これは人類普遍の原理であり、この憲法は、かかる原理に基くものである。われらは、これに反する一切の憲法、法令及び詔勅を排除する。" & vbCrLf & vbCrLf _
                    & "日本国民は、恒久の平和を念願し、人間相互の関係を支配する崇高な理想を深く自覚するのであつて、平和を愛する諸国民の公正と信義に信頼して、われらの安全と生存を保持しようと決意した。" & vbCrLf & vbCrLf _
                    & "われらは、平和を維持し、専制と隷従、圧迫と偏狭を地上から永遠に除去しようと努めてゐる国際社会において、名誉ある地位を占めたいと思ふ。われらは、全世界の国民が、ひとしく恐怖と欠乏から免かれ、平和のうちに生存する権利を有することを確認する。" & vbCrLf & vbCrLf _
                    & "われらは、いづれの国家も、自国のことのみに専念して他国を無視してはならないのであつて、政治道徳の法則は、普遍的なものであり、この法則に従ふことは、自国の主権を維持し、他国と対等関係に立たうとする各国の責務であると信ずる。" & vbCrLf & vbCrLf _
                    & "日本国民は、国家の名誉にかけ、全力をあげてこの崇高な理想と目的を達成することを誓ふ。" & vbCrLf & vbCrLf

        'テキストを変数に読み込む
        Dim item_num As Byte
        ' item_num is SelectedIndex + 1, so item 0 gives 1 and shows content_chap(0), and item 3
        ' gives 4 and shows content_chap(3). With no selection SelectedIndex is -1 and item_num is
        ' 0, which matches no Case. With twelve items the value stays between 0 and 12, which fits
        ' in a Byte.
        item_num = ComboBox1.SelectedIndex() + 1
        ' Starts empty, so a value outside 1 to 12 clears the box instead of keeping the previous
        ' text.
        Dim output_str As String = ""


        ' Case n shows slot n - 1. A new drop-down item needs both a new slot and a new Case, or
        ' choosing it shows an empty box.
        Select Case item_num
            ' Index 0 gives 0 + 1 = 1 and lands here. Load sets index 0, so this is the first case
            ' to run and the first text the user sees.
            Case = 1
                ' Slot 0 runs from the chapter heading through article 8. Its numbered list items
                ' use ASCII digits followed by a full-width period.
                output_str = content_chap(0)
            ' Index 1 gives 1 + 1 = 2.
            Case = 2
                ' Shows article 9, the only article in slot 1.
                output_str = content_chap(1)
            ' Index 2 gives 3.
            Case = 3
                ' Shows articles 10 to 40, the longest text any single case puts in the box.
                output_str = content_chap(2)
            ' Index 3 gives 4.
            Case = 4
                ' Shows articles 41 to 64.
                output_str = content_chap(3)
            ' Index 4 gives 5.
            Case = 5
                ' Shows articles 65 to 75, including the heading with the inner full-width space.
                output_str = content_chap(4)
            ' Index 5 gives 6.
            Case = 6
                ' Shows articles 76 to 82.
                output_str = content_chap(5)
            ' Index 6 gives 7.
            Case = 7
                ' Shows articles 83 to 91.
                output_str = content_chap(6)
            ' Index 7 gives 8.
            Case = 8
                ' Shows articles 92 to 95.
                output_str = content_chap(7)
            ' Index 8 gives 9.
            Case = 9
                ' Shows article 96, the single-article chapter.
                output_str = content_chap(8)
            ' Index 9 gives 10.
            Case = 10
                ' Shows articles 97 to 99.
                output_str = content_chap(9)
            ' Index 10 gives 11.
            Case = 11
                ' Shows articles 100 to 103, the last chapter.
                output_str = content_chap(10)
            ' Index 11, the last drop-down item, gives 12, the highest value any Case accepts. A
            ' thirteenth item would give 13 and fall through to the empty string.
            Case = 12
                ' Shows the preamble. It is the only slot without bracketed article markers, so a
                ' marker keyword never matches while it is shown, although the search still runs
                ' on the full text.
                output_str = content_chap(11)
        End Select
        ' The box is read-only. Only this line and the search set its text.
        TextBox1.Text = output_str

    End Sub

    'フォーム KeyDown
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' KeyPreview is set on the form, so this handler sees arrow and Enter keys before the
        ' drop-down or text box does. No branch sets Handled, so the keys still reach the focused
        ' control.
        If e.KeyCode = System.Windows.Forms.Keys.Up Then
            '上矢印キーを押す
        End If
        ' This branch holds only a comment. When the drop-down has focus, Down still reaches it
        ' and moves to the next item, which raises SelectedIndexChanged and rebuilds the shown
        ' chapter.
        If e.KeyCode = System.Windows.Forms.Keys.Down Then
            '下矢印キーを押す
        End If
        ' Holds only a comment. When the text box has focus, Left moves the caret, which changes
        ' SelectionStart and so the start offset the next search reads from the full text.
        If e.KeyCode = System.Windows.Forms.Keys.Left Then
            '左矢印キーを押す
        End If
        ' Holds only a comment. As with Left, Right in the text box moves the caret and shifts
        ' where a repeated search in the full text resumes.
        If e.KeyCode = System.Windows.Forms.Keys.Right Then
            '右矢印キーを押す
        End If
        ' Holds only a comment. Enter is not marked Handled and no other code here reacts to it,
        ' so it does whatever the focused control does by default.
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            'Enterキーを押す
        End If
    End Sub

    'テキストボックス TextChanged 
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    'メニュー[終了]
    Private Sub MenuExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuExit.Click
        ' This is the form passed to Application.Run, so closing it ends the message loop and the
        ' program.
        Me.Close()
    End Sub

    'メニュー[検索]
    Private Sub MenuKensaku_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuKensaku.Click
        ' Read before the input box opens and before the text is replaced below. It is the end of
        ' the selection in whatever text was showing when the menu was picked: the current
        ' chapter, or the full text after an earlier search.
        Dim result_pos As Int32 = TextBox1.SelectionStart + TextBox1.SelectionLength
        ' Taken before the text box is overwritten below. Comparing it with the new text is the
        ' only way this handler tells whether a chapter or the full text was showing. For example,
        ' with chapter 2 shown the two strings differ, so the offset is reset. After an earlier
        ' search they are equal, so the offset is kept.
        Dim shown_text As String = TextBox1.Text
        ' Offset of the match in the full text, or -1 when there is none.
        Dim result_num As Int32
        ' Holds the InputBox result. InputBox returns a String, which is empty on cancel, so
        ' Length can be read directly in the check below.
        Dim keyword As String

        ' InputBox returns an empty string when the user cancels. So cancelling and an empty entry
        ' both end at the check below.
        keyword = InputBox("検索する語", , )

        ' An empty keyword must not reach IndexOf. An empty string matches at the start offset,
        ' which would select nothing and show no message.
        If keyword.Length() = 0 Then
            ' Leaving here, before the full-text table is built, keeps whatever the box shows and
            ' its selection unchanged. A cancelled search does not switch a chapter view to the
            ' full text.
            Exit Sub
        End If

        '１文字以上なら検索を行う
        Dim all_content_chap(11) As String

        'テキスト
        all_content_chap(0) = "第１章　天皇" & vbCrLf & vbCrLf _
                    & "[第１条]　" & vbCrLf & vbCrLf & "天皇は、日本国の象徴であり日本国民統合の象徴であつて、この地位は、主権の存する日本国民の総意に基く。" & vbCrLf & vbCrLf _
                    & "[第２条]" & vbCrLf & vbCrLf & "皇位は、世襲のものであつて、国会の議決した皇室典範の定めるところにより、これを継承する。" & vbCrLf & vbCrLf _
                    & "[第３条]" & vbCrLf & vbCrLf & "天皇の国事に関するすべての行為には、内閣の助言と承認を必要とし、内閣が、その責任を負ふ。" & vbCrLf & vbCrLf _
                    & "[第４条]　" & vbCrLf & vbCrLf & "天皇は、この憲法の定める国事に関する行為のみを行ひ、国政に関する権能を有しない。" & vbCrLf & vbCrLf _
                    & "２　天皇は、法律の定めるところにより、その国事に関する行為を委任することができる。" & vbCrLf & vbCrLf _
                    & "[第５条]　" & vbCrLf & vbCrLf & "皇室典範の定めるところにより摂政を置くときは、摂政は、天皇の名でその国事に関する行為を行ふ。この場合には、前条第一項の規定を準用する。" & vbCrLf & vbCrLf _
                    & "[第６条]　" & vbCrLf & vbCrLf & "天皇は、国会の指名に基いて、内閣総理大臣を任命する。" & vbCrLf & vbCrLf _
                    & "２　天皇は、内閣の指名に基いて、最高裁判所の長たる裁判官を任命する。" & vbCrLf & vbCrLf _
                    & "[第７条]　" & vbCrLf & vbCrLf & "天皇は、内閣の助言と承認により、国民のために、左の国事に関する行為を行ふ。" & vbCrLf & vbCrLf _
                    & "1．憲法改正、法律、政令及び条]約を公布すること。" & vbCrLf & vbCrLf _
                    & "2．国会を召集すること。" & vbCrLf & vbCrLf _
                    & "3．衆議院を解散すること。" & vbCrLf & vbCrLf _
                    & "4．国会議員の総選挙の施行を公示すること。" & vbCrLf & vbCrLf _
                    & "5．国務大臣及び法律の定めるその他の官吏の任免並びに全権委任状及び大使及び公使の" & _
                    " 信任状を認証すること。" & vbCrLf & vbCrLf _
                    & "6．大赦、特赦、減刑、刑の執行の免除及び復権を認証すること。" & vbCrLf & vbCrLf _
                    & "7．栄典を授与すること。" & vbCrLf & vbCrLf _
                    & "8．批准書及び法律の定めるその他の外交文書を認証すること。" & vbCrLf & vbCrLf _
                    & "9．外国の大使及び公使を接受すること。" & vbCrLf & vbCrLf _
                    & "10．儀式を行ふこと。" & vbCrLf & vbCrLf _
                    & "[第８条]　" & vbCrLf & vbCrLf & "皇室に財産を譲り渡し、又は皇室が、財産を譲り受け、若しくは賜与することは、国会の議決に基かなければならない。" & vbCrLf & vbCrLf

        ' This table repeats the drop-down texts, and the search reads only these copies. A change
        ' to a chapter has to be made in both tables, or the text shown for a chapter and the text
        ' searched will differ.
        all_content_chap(1) = "第２章　戦争の放棄" & vbCrLf & vbCrLf _
                    & "[第９条]　" & vbCrLf & vbCrLf & "日本国民は、正義と秩序を基調とする国際平和を誠実に希求し、国権の発動たる戦争と、武力による威嚇又は武力の行使は、国際紛争を解決する手段としては、永久にこれを放棄する。" & vbCrLf & vbCrLf _
                    & "２　前項の目的を達するため、陸海空軍その他の戦力は、これを保持しない。国の交戦権は、これを認めない。" & vbCrLf & vbCrLf

        ' Slot 2 of the joined text begins right after slots 0 and 1, so its offsets start at
        ' their combined length. A marker can also appear quoted inside another article. The
        ' article 33 marker shows up again in the body of article 35, so the first search selects
        ' the marker and a repeat search selects the quote.
        all_content_chap(2) = "第３章　国民の権利及び義務" & vbCrLf & vbCrLf _
                    & "[第10条]　" & vbCrLf & vbCrLf & "日本国民たる要件は、法律でこれを定める。" & vbCrLf & vbCrLf _
                    & "[第11条]　" & vbCrLf & vbCrLf & "国民は、すべての基本的人権の享有を妨げられない。この憲法が国民に保障する基本的人権は、侵すことのできない永久の権利として、現在及び将来の国民に与へられる。" & vbCrLf & vbCrLf _
                    & "[第12条]　" & vbCrLf & vbCrLf & "この憲法が国民に保障する自由及び権利は、国民の不断の努力によつて、これを保持しなければならない。又、国民は、これを濫用してはならないのであつて、常に公共の福祉のためにこれを利用する責任を負ふ。" & vbCrLf & vbCrLf _
                    & "[第13条]　" & vbCrLf & vbCrLf & "すべて国民は、個人として尊重される。生命、自由及び幸福追求に対する国民の権利については、公共の福祉に反しない限り、立法その他の国政の上で、最大の尊重を必要とする。" & vbCrLf & vbCrLf _
                    & "[第14条]　" & vbCrLf & vbCrLf & "すべて国民は、法の下に平等であつて、人種、信条、性別、社会的身分又は門地により、政治的、経済的又は社会的関係において、差別されない。" & vbCrLf & vbCrLf _
                    & "２　華族その他の貴族の制度は、これを認めない。" & vbCrLf & vbCrLf _
                    & "３　栄誉、勲章その他の栄典の授与は、いかなる特権も伴はない。栄典の授与は、現にこれを有し、又は将来これを受ける者の一代に限り、その効力を有する。" & vbCrLf & vbCrLf _
                    & "[第15条]　" & vbCrLf & vbCrLf & "公務員を選定し、及びこれを罷免することは、国民固有の権利である。" & vbCrLf & vbCrLf _
                    & "２　すべて公務員は、全体の奉仕者であつて、一部の奉仕者ではない。" & vbCrLf & vbCrLf _
                    & "３　公務員の選挙については、成年者による普通選挙を保障する。" & vbCrLf & vbCrLf _
                    & "４　すべて選挙における投票の秘密は、これを侵してはならない。選挙人は、その選択に関し公的にも私的にも責任を問はれない。" & vbCrLf & vbCrLf _
                    & "[第16条]　" & vbCrLf & vbCrLf & "何人も、損害の救済、公務員の罷免、法律、命令又は規則の制定、廃止又は改正その他の事項に関し、平穏に請願する権利を有し、何人も、かかる請願をしたためにいかなる差別待遇も受けない。" & vbCrLf & vbCrLf _
                    & "[第17条]　" & vbCrLf & vbCrLf & "何人も、公務員の不法行為により、損害を受けたときは、法律の定めるところにより、国又は公共団体に、その賠償を求めることができる。" & vbCrLf & vbCrLf _
                    & "[第18条]　" & vbCrLf & vbCrLf & "何人も、いかなる奴隷的拘束も受けない。又、犯罪に因る処罰の場合を除いては、その意に反する苦役に服させられない。" & vbCrLf & vbCrLf _
                    & "[第19条]　" & vbCrLf & vbCrLf & "思想及び良心の自由は、これを侵してはならない。" & vbCrLf & vbCrLf _
                    & "[第20条]　" & vbCrLf & vbCrLf & "信教の自由は、何人に対してもこれを保障する。いかなる宗教団体も、国から特権を受け、又は政治上の権力を行使してはならない。" & vbCrLf & vbCrLf _
                    & "２　何人も、宗教上の行為、祝典、儀式又は行事に参加することを強制されない。" & vbCrLf & vbCrLf _
                    & "３　国及びその機関は、宗教教育その他いかなる宗教的活動もしてはならない。" & vbCrLf & vbCrLf _
                    & "[第21条]　" & vbCrLf & vbCrLf & "集会、結社及び言論、出版その他一切の表現の自由は、これを保障する。" & vbCrLf & vbCrLf _
                    & "２　検閲は、これをしてはならない。通信の秘密は、これを侵してはならない。" & vbCrLf & vbCrLf _
                    & "[第22条]　" & vbCrLf & vbCrLf & "何人も、公共の福祉に反しない限り、居住、移転及び職業選択の自由を有する。" & vbCrLf & vbCrLf _
                    & "２　何人も、外国に移住し、又は国籍を離脱する自由を侵されない。" & vbCrLf & vbCrLf _
                    & "[第23条]　" & vbCrLf & vbCrLf & "学問の自由は、これを保障する。" & vbCrLf & vbCrLf _
                    & "[第24条]　" & vbCrLf & vbCrLf & "婚姻は、両性の合意のみに基いて成立し、夫婦が同等の権利を有することを基本として、相互の協力により、維持されなければならない。" & vbCrLf & vbCrLf _
                    & "２　配偶者の選択、財産権、相続、住居の選定、離婚並びに婚姻及び家族に関するその他の事項に関しては、法律は、個人の尊厳と両性の本質的平等に立脚して、制定されなければならない。" & vbCrLf & vbCrLf _
                    & "[第25条]　" & vbCrLf & vbCrLf & "すべて国民は、健康で文化的な最低限度の生活を営む権利を有する。" & vbCrLf & vbCrLf _
                    & "２　国は、すべての生活部面について、社会福祉、社会保障及び公衆衛生の向上及び増進に努めなければならない。" & vbCrLf & vbCrLf _
                    & "[第26条]　" & vbCrLf & vbCrLf & "すべて国民は、法律の定めるところにより、その能力に応じて、ひとしく教育を受ける権利を有する。" & vbCrLf & vbCrLf _
                    & "２　すべて国民は、法律の定めるところにより、その保護する子女に普通教育を受けさせる義務を負ふ。義務教育は、これを無償とする。" & vbCrLf & vbCrLf _
                    & "[第27条]　" & vbCrLf & vbCrLf & "すべて国民は、勤労の権利を有し、義務を負ふ。" & vbCrLf & vbCrLf _
                    & "２　賃金、就業時間、休息その他の勤労条]件に関する基準は、法律でこれを定める。" & vbCrLf & vbCrLf _
                    & "３　児童は、これを酷使してはならない。" & vbCrLf & vbCrLf _
                    & "[第28条]　" & vbCrLf & vbCrLf & "勤労者の団結する権利及び団体交渉その他の団体行動をする権利は、これを保障する。" & vbCrLf & vbCrLf _
                    & "[第29条]　" & vbCrLf & vbCrLf & "財産権は、これを侵してはならない。" & vbCrLf & vbCrLf _
                    & "２　財産権の内容は、公共の福祉に適合するやうに、法律でこれを定める。" & vbCrLf & vbCrLf _
                    & "３　私有財産は、正当な補償の下に、これを公共のために用ひることができる。" & vbCrLf & vbCrLf _
                    & "[第30条]　" & vbCrLf & vbCrLf & "国民は、法律の定めるところにより、納税の義務を負ふ。" & vbCrLf & vbCrLf _
                    & "[第31条]　" & vbCrLf & vbCrLf & "何人も、法律の定める手続によらなければ、その生命若しくは自由を奪はれ、又はその他の刑罰を科せられない。" & vbCrLf & vbCrLf _
                    & "[第32条]　" & vbCrLf & vbCrLf & "何人も、裁判所において裁判を受ける権利を奪はれない。" & vbCrLf & vbCrLf _
                    & "[第33条]　" & vbCrLf & vbCrLf & "何人も、現行犯として逮捕される場合を除いては、権限を有する司法官憲が発し、且つ理由となつてゐる犯罪を明示する令状によらなければ、逮捕されない。" & vbCrLf & vbCrLf _
                    & "[第34条]　" & vbCrLf & vbCrLf & "何人も、理由を直ちに告げられ、且つ、直ちに弁護人に依頼する権利を与へられなければ、抑留又は拘禁されない。又、何人も、正当な理由がなければ、拘禁されず、要求があれば、その理由は、直ちに本人及びその弁護人の出席する公開の法廷で示されなければならない。" & vbCrLf & vbCrLf _
                    & "[第35条]　" & vbCrLf & vbCrLf & "何人も、その住居、書類及び所持品について、侵入、捜索及び押収を受けることのない権利は、[第33条]の場合を除いては、正当な理由に基いて発せられ、且つ捜索する場所及び押収する物を明示する令状がなければ、侵されない。" & vbCrLf & vbCrLf _
                    & "２　捜索又は押収は、権限を有する司法官憲が発する各別の令状により、これを行ふ。" & vbCrLf & vbCrLf _
                    & "[第36条]　" & vbCrLf & vbCrLf & "公務員による拷問及び残虐な刑罰は、絶対にこれを禁ずる。" & vbCrLf & vbCrLf _
                    & "[第37条]　" & vbCrLf & vbCrLf & "すべて刑事事件においては、被告人は、公平な裁判所の迅速な公開裁判を受ける権利を有する。" & vbCrLf & vbCrLf _
                    & "２　刑事被告人は、すべての証人に対して審問する機会を充分に与へられ、又、公費で自己のために強制的手続により証人を求める権利を有する。" & vbCrLf & vbCrLf _
                    & "３　刑事被告人は、いかなる場合にも、資格を有する弁護人を依頼することができる。被告人が自らこれを依頼することができないときは、国でこれを附する。" & vbCrLf & vbCrLf _
                    & "[第38条]　" & vbCrLf & vbCrLf & "何人も、自己に不利益な供述を強要されない。" & vbCrLf & vbCrLf _
                    & "２　強制、拷問若しくは脅迫による自白又は不当に長く抑留若しくは拘禁された後の自白は、これを証拠とすることができない。" & vbCrLf & vbCrLf _
                    & "３　何人も、自己に不利益な唯一の証拠が本人の自白である場合には、有罪とされ、又は刑罰を科せられない。" & vbCrLf & vbCrLf _
                    & "[第39条]　" & vbCrLf & vbCrLf & "何人も、実行の時に適法であつた行為又は既に無罪とされた行為については、刑事上の責任を問はれない。又、同一の犯罪について、重ねて刑事上の責任を問はれない。" & vbCrLf & vbCrLf _
                    & "[第40条]　" & vbCrLf & vbCrLf & "何人も、抑留又は拘禁された後、無罪の裁判を受けたときは、法律の定めるところにより、国にその補償を求めることができる。" & vbCrLf & vbCrLf

        ' Slot 3 starts at the combined length of slots 0 to 2. The box holds exactly the joined
        ' string, so IndexOf offsets are used by Select without conversion.
        all_content_chap(3) = "第４章　国会" & vbCrLf & vbCrLf _
                    & "[第41条]　" & vbCrLf & vbCrLf & "国会は、国権の最高機関であつて、国の唯一の立法機関である。" & vbCrLf & vbCrLf _
                    & "[第42条]　" & vbCrLf & vbCrLf & "国会は、衆議院及び参議院の両議院でこれを構成する。" & vbCrLf & vbCrLf _
                    & "[第43条]　" & vbCrLf & vbCrLf & "両議院は、全国民を代表する選挙された議員でこれを組織する。" & vbCrLf & vbCrLf _
                    & "２　両議院の議員の定数は、法律でこれを定める。" & vbCrLf & vbCrLf _
                    & "[第44条]　" & vbCrLf & vbCrLf & "両議院の議員及びその選挙人の資格は、法律でこれを定める。但し、人種、信条]、性別、社会的身分、門地、教育、財産又は収入によつて差別してはならない。" & vbCrLf & vbCrLf _
                    & "[第45条]　" & vbCrLf & vbCrLf & "衆議院議員の任期は、４年とする。但し、衆議院解散の場合には、その期間満了前に終了する。" & vbCrLf & vbCrLf _
                    & "[第46条]　" & vbCrLf & vbCrLf & "参議院議員の任期は、６年とし、３年ごとに議員の半数を改選する。" & vbCrLf & vbCrLf _
                    & "[第47条]　" & vbCrLf & vbCrLf & "選挙区、投票の方法その他両議院の議員の選挙に関する事項は、法律でこれを定める。" & vbCrLf & vbCrLf _
                    & "[第48条]　" & vbCrLf & vbCrLf & "何人も、同時に両議院の議員たることはできない。" & vbCrLf & vbCrLf _
                    & "[第49条]　" & vbCrLf & vbCrLf & "両議院の議員は、法律の定めるところにより、国庫から相当額の歳費を受ける。" & vbCrLf & vbCrLf _
                    & "[第50条]　" & vbCrLf & vbCrLf & "両議院の議員は、法律の定める場合を除いては、国会の会期中逮捕されず、会期前に逮捕された議員は、その議院の要求があれば、会期中これを釈放しなければならない。" & vbCrLf & vbCrLf _
                    & "[第51条]　" & vbCrLf & vbCrLf & "両議院の議員は、議院で行った演説、討論又は表決について、院外で責任を問はれない。　" & vbCrLf & vbCrLf _
                    & "[第52条]　" & vbCrLf & vbCrLf & "国会の常会は、毎年一回これを召集する。" & vbCrLf & vbCrLf _
                    & "[第53条]　" & vbCrLf & vbCrLf & "内閣は、国会の臨時会の召集を決定することができる。いづれかの議院の総議員の４分の１以上の要求があれば、内閣は、その召集を決定しなければならない。" & vbCrLf & vbCrLf _
                    & "[第54条]　" & vbCrLf & vbCrLf & "衆議院が解散されたときは、解散の日から40日以内に、衆議院議員の総選挙を行ひ、その選挙の日から30日以内に、国会を召集しなければならない。" & vbCrLf & vbCrLf _
                    & "２　衆議院が解散されたときは、参議院は、同時に閉会となる。但し、内閣は、国に緊急の必要があるときは、参議院の緊急集会を求めることができる。" & vbCrLf & vbCrLf _
                    & "３　前項但書の緊急集会において採られた措置は、臨時のものであつて、次の国会開会の後10日以内に、衆議院の同意がない場合には、その効力を失ふ。" & vbCrLf & vbCrLf _
                    & "[第55条]　" & vbCrLf & vbCrLf & "両議院は、各々その議員の資格に関する争訟を裁判する。但し、議員の議席を失はせるには、出席議員の３分の２以上の多数による議決を必要とする。" & vbCrLf & vbCrLf _
                    & "[第56条]　" & vbCrLf & vbCrLf & "両議院は、各々その総議員の３分の１以上の出席がなければ、議事を開き、議決することができない。" & vbCrLf & vbCrLf _
                    & "２　両議院の議事は、この憲法に特別の定のある場合を除いては、出席議員の過半数でこれを決し、可否同数のときは、議長の決するところによる。" & vbCrLf & vbCrLf _
                    & "[第57条]　" & vbCrLf & vbCrLf & "両議院の会議は、公開とする。但し、出席議員の３分の２以上の多数で議決したときは、秘密会を開くことができる。" & vbCrLf & vbCrLf _
                    & "２　両議院は、各々その会議の記録を保存し、秘密会の記録の中で特に秘密を要すると認められるもの以外は、これを公表し、且つ一般に頒布しなければならない。" & vbCrLf & vbCrLf _
                    & "３　出席議員の５分の１以上の要求があれば、各議員の表決は、これを会議録に記載しなければならない。" & vbCrLf & vbCrLf _
                    & "[第58条]　" & vbCrLf & vbCrLf & "両議院は、各々その議長その他の役員を選任する。" & vbCrLf & vbCrLf _
                    & "２　両議院は、各々その会議その他の手続及び内部の規律に関する規則を定め、又、院内の秩序をみだした議員を懲罰することができる。但し、議員を除名するには、出席議員の３分の２以上の多数による議決を必要とする。" & vbCrLf & vbCrLf _
                    & "[第59条]　" & vbCrLf & vbCrLf & "法律案は、この憲法に特別の定のある場合を除いては、両議院で可決したとき法律となる。" & vbCrLf & vbCrLf _
                    & "２　衆議院で可決し、参議院でこれと異なつた議決をした法律案は、衆議院で出席議員の３分の２以上の多数で再び可決したときは、法律となる。" & vbCrLf & vbCrLf _
                    & "３　前項の規定は、法律の定めるところにより、衆議院が、両議院の協議会を開くことを求めることを妨げない。" & vbCrLf & vbCrLf _
                    & "４　参議院が、衆議院の可決した法律案を受け取つた後、国会休会中の期間を除いて60日以内に、議決しないときは、衆議院は、参議院がその法律案を否決したものとみなすことができる。" & vbCrLf & vbCrLf _
                    & "[第60条]　" & vbCrLf & vbCrLf & "予算は、さきに衆議院に提出しなければならない。" & vbCrLf & vbCrLf _
                    & "２　予算について、参議院で衆議院と異なつた議決をした場合に、法律の定めるところにより、両議院の協議会を開いても意見が一致しないとき、又は参議院が、衆議院の可決した予算を受け取つた後、国会休会中の期間を除いて30日以内に、議決しないときは、衆議院の議決を国会の議決とする。" & vbCrLf & vbCrLf _
                    & "[第61条]　" & vbCrLf & vbCrLf & "条約の締結に必要な国会の承認については、前条第２項の規定を準用する。" & vbCrLf & vbCrLf _
                    & "[第62条]　" & vbCrLf & vbCrLf & "両議院は、各々国政に関する調査を行ひ、これに関して、証人の出頭及び証言並びに記録の提出を要求することができる。" & vbCrLf & vbCrLf _
                    & "[第63条]　" & vbCrLf & vbCrLf & "内閣総理大臣その他の国務大臣は、両議院の一に議席を有すると有しないとにかかはらず、何時でも議案について発言するため議院に出席することができる。又、答弁又は説明のため出席を求められたときは、出席しなければならない。" & vbCrLf & vbCrLf _
                    & "[第64条]　" & vbCrLf & vbCrLf & "国会は、罷免の訴追を受けた裁判官を裁判するため、両議院の議員で組織する弾劾裁判所を設ける。" & vbCrLf & vbCrLf _
                    & "２　弾劾に関する事項は、法律でこれを定める。" & vbCrLf & vbCrLf

        ' Slot 4 keeps the heading with the full-width space inside the chapter name. As in the
        ' drop-down table, a keyword without that space finds the name only in article bodies.
        all_content_chap(4) = "第５章　内　閣" & vbCrLf & vbCrLf _
                    & "[第65条]　" & vbCrLf & vbCrLf & "行政権は、内閣に属する。" & vbCrLf & vbCrLf _
                    & "[第66条]　" & vbCrLf & vbCrLf & "内閣は、法律の定めるところにより、その首長たる内閣総理大臣及びその他の国務大臣でこれを組織する。" & vbCrLf & vbCrLf _
                    & "２　内閣総理大臣その他の国務大臣は、文民でなければならない。" & vbCrLf & vbCrLf _
                    & "３　内閣は、行政権の行使について、国会に対し連帯して責任を負ふ。" & vbCrLf & vbCrLf _
                    & "[第67条]　" & vbCrLf & vbCrLf & "内閣総理大臣は、国会議員の中から国会の議決で、これを指名する。この指名は、他のすべての案件に先だつて、これを行ふ。" & vbCrLf & vbCrLf _
                    & "２　衆議院と参議院とが異なつた指名の議決をした場合に、法律の定めるところにより、両議院の協議会を開いても意見が一致しないとき、又は衆議院が指名の議決をした後、国会休会中の期間を除いて10日以内に、参議院が、指名の議決をしないときは、衆議院の議決を国会の議決とする。" & vbCrLf & vbCrLf _
                    & "[第68条]　" & vbCrLf & vbCrLf & "内閣総理大臣は、国務大臣を任命する。但し、その過半数は、国会議員の中から選ばれなければならない。" & vbCrLf & vbCrLf _
                    & "２　内閣総理大臣は、任意に国務大臣を罷免することができる。" & vbCrLf & vbCrLf _
                    & "[第69条]　" & vbCrLf & vbCrLf & "内閣は、衆議院で不信任の決議案を可決し、又は信任の決議案を否決したときは、10日以内に衆議院が解散されない限り、総辞職をしなければならない。" & vbCrLf & vbCrLf _
                    & "[第70条]　" & vbCrLf & vbCrLf & "内閣総理大臣が欠けたとき、又は衆議院議員総選挙の後に初めて国会の召集があつたときは、内閣は、総辞職をしなければならない。" & vbCrLf & vbCrLf _
                    & "[第71条]　" & vbCrLf & vbCrLf & "前２条の場合には、内閣は、あらたに内閣総理大臣が任命されるまで引き続きその職務を行ふ。" & vbCrLf & vbCrLf _
                    & "[第72条]　" & vbCrLf & vbCrLf & "内閣総理大臣は、内閣を代表して議案を国会に提出し、一般国務及び外交関係について国会に報告し、並びに行政各部を指揮監督する。" & vbCrLf & vbCrLf _
                    & "[第73条]　" & vbCrLf & vbCrLf & "内閣は、他の一般行政事務の外、左の事務を行ふ。" & vbCrLf & vbCrLf _
                    & "1．法律を誠実に執行し、国務を総理すること。" & vbCrLf & vbCrLf _
                    & "2．外交関係を処理すること。" & vbCrLf & vbCrLf _
                    & "3．条約を締結すること。但し、事前に、時宜によつては事後に、国会の承認を経ることを必要とする。" & vbCrLf & vbCrLf _
                    & "4．法律の定める基準に従ひ、官吏に関する事務を掌理すること。" & vbCrLf & vbCrLf _
                    & "5．予算を作成して国会に提出すること。" & vbCrLf & vbCrLf _
                    & "6．この憲法及び法律の規定を実施するために、政令を制定すること。但し、政令には、特にその法律の委任がある場合を除いては、罰則を設けることができない。" & vbCrLf & vbCrLf _
                    & "7．大赦、特赦、減刑、刑の執行の免除及び復権を決定すること。" & vbCrLf & vbCrLf _
                    & "[第74条]　" & vbCrLf & vbCrLf & "法律及び政令には、すべて主任の国務大臣が署名し、内閣総理大臣が連署することを必要とする。" & vbCrLf & vbCrLf _
                    & "[第75条]　" & vbCrLf & vbCrLf & "国務大臣は、その在任中、内閣総理大臣の同意がなければ、訴追されない。但し、これがため、訴追の権利は、害されない。" & vbCrLf & vbCrLf

        ' Slot 5 holds articles 76 to 82. Matches here have offsets past the end of slots 0 to 4,
        ' and a repeat search walks into this slot only after the earlier slots have no more
        ' matches from the current position.
        all_content_chap(5) = "第６章　司法" & vbCrLf & vbCrLf _
                    & "[第76条]　" & vbCrLf & vbCrLf & "すべて司法権は、最高裁判所及び法律の定めるところにより設置する下級裁判所に属する。" & vbCrLf & vbCrLf _
                    & "２　特別裁判所は、これを設置することができない。行政機関は、終審として裁判を行ふことができない。" & vbCrLf & vbCrLf _
                    & "３　すべて裁判官は、その良心に従ひ独立してその職権を行ひ、この憲法及び法律にのみ拘束される。" & vbCrLf & vbCrLf _
                    & "[第77条]　" & vbCrLf & vbCrLf & "最高裁判所は、訴訟に関する手続、弁護士、裁判所の内部規律及び司法事務処理に関する事項について、規則を定める権限を有する。" & vbCrLf & vbCrLf _
                    & "２　検察官は、最高裁判所の定める規則に従わなければならない。" & vbCrLf & vbCrLf _
                    & "３　最高裁判所は、下級裁判所に関する規則を定める権限を、下級裁判所に委任することができる。" & vbCrLf & vbCrLf _
                    & "[第78条]　" & vbCrLf & vbCrLf & "裁判官は、裁判により、心身の故障のために職務を執ることができないと決定された場合を除いては、公の弾劾によらなければ罷免されない。裁判官の懲戒処分は、行政機関がこれを行ふことはできない。" & vbCrLf & vbCrLf _
                    & "[第79条]　" & vbCrLf & vbCrLf & "最高裁判所は、その長たる裁判官及び法律の定める員数のその他の裁判官でこれを構成し、その長たる裁判官以外の裁判官は、内閣でこれを任命する。" & vbCrLf & vbCrLf _
                    & "２　最高裁判所の裁判官の任命は、その任命後初めて行はれる衆議院議員総選挙の際国民の審査に付し、その後10年を経過した後初めて行はれる衆議院議員総選挙の際更に審査に付し、その後も同様とする。" & vbCrLf & vbCrLf _
                    & "３　前項の場合において、投票者の多数が裁判官の罷免を可とするときは、その裁判官は、罷免される。" & vbCrLf & vbCrLf _
                    & "４　審査に関する事項は、法律でこれを定める。" & vbCrLf & vbCrLf _
                    & "５　最高裁判所の裁判官は、法律の定める年齢に達した時に退官する。" & vbCrLf & vbCrLf _
                    & "６　最高裁判所の裁判官は、すべて定期に相当額の報酬を受ける。この報酬は、在任中、これを減額することができない。" & vbCrLf & vbCrLf _
                    & "[第80条]　" & vbCrLf & vbCrLf & "下級裁判所の裁判官は、最高裁判所の指名した者の名簿によつて、内閣でこれを任命する。その裁判官は、任期を10年とし、再任されることができる。但し、法律の定める年齢に達した時には退官する。" & vbCrLf & vbCrLf _
                    & "２　下級裁判所の裁判官は、すべて定期に相当額の報酬を受ける。この報酬は、在任中、これを減額することができない。" & vbCrLf & vbCrLf _
                    & "[第81条]　" & vbCrLf & vbCrLf & "最高裁判所は、一切の法律、命令、規則又は処分が憲法に適合するかしないかを決定する権限を有する終審裁判所である。" & vbCrLf & vbCrLf _
                    & "[第82条]　" & vbCrLf & vbCrLf & "裁判の対審及び判決は、公開法廷でこれを行ふ。" & vbCrLf & vbCrLf _
                    & "２　裁判所が、裁判官の全員一致で、公の秩序又は善良の風俗を害する虞があると決した場合には、対審は、公開しないでこれを行ふことができる。但し、政治犯罪、出版に関する犯罪又はこの憲法[第３章で保障する国民の権利が問題となつてゐる事件の対審は、常にこれを公開しなければならない。" & vbCrLf & vbCrLf

        ' Slot 6 holds articles 83 to 91, with the trailing full-width space kept in one
        ' paragraph, so the joined text matches the chapter view character for character in that
        ' spot.
        all_content_chap(6) = "第７章　財政" & vbCrLf & vbCrLf _
                    & "[第83条]　" & vbCrLf & vbCrLf & "国の財政を処理する権限は、国会の議決に基いて、これを行使しなければならない。" & vbCrLf & vbCrLf _
                    & "[第84条]　" & vbCrLf & vbCrLf & "あらたに租税を課し、又は現行の租税を変更するには、法律又は法律の定める条]件によることを必要とする。" & vbCrLf & vbCrLf _
                    & "[第85条]　" & vbCrLf & vbCrLf & "国費を支出し、又は国が債務を負担するには、国会の議決に基くことを必要とする。" & vbCrLf & vbCrLf _
                    & "[第86条]　" & vbCrLf & vbCrLf & "内閣は、毎会計年度の予算を作成し、国会に提出して、その審議を受け議決を経なければならない。" & vbCrLf & vbCrLf _
                    & "[第87条]　" & vbCrLf & vbCrLf & "予見し難い予算の不足に充てるため、国会の議決に基いて予備費を設け、内閣の責任でこれを支出することができる。" & vbCrLf & vbCrLf _
                    & "２　すべて予備費の支出については、内閣は、事後に国会の承諾を得なければならない。　" & vbCrLf & vbCrLf _
                    & "[第88条]　" & vbCrLf & vbCrLf & "すべて皇室財産は、国に属する。すべて皇室の費用は、予算に計上して国会の議決を経なければならない。" & vbCrLf & vbCrLf _
                    & "[第89条]　" & vbCrLf & vbCrLf & "公金その他の公の財産は、宗教上の組織若しくは団体の使用、便益若しくは維持のため、又は公の支配に属しない慈善、教育若しくは博愛の事業に対し、これを支出し、又はその利用に供してはならない。" & vbCrLf & vbCrLf _
                    & "[第90条]　" & vbCrLf & vbCrLf & "国の収入支出の決算は、すべて毎年会計検査院がこれを検査し、内閣は、次の年度に、その検査報告とともに、これを国会に提出しなければならない。" & vbCrLf & vbCrLf _
                    & "２　会計検査院の組織及び権限は、法律でこれを定める。" & vbCrLf & vbCrLf _
                    & "[第91条]　" & vbCrLf & vbCrLf & "内閣は、国会及び国民に対し、定期に、少くとも毎年一回、国の財政状況について報告しなければならない。" & vbCrLf & vbCrLf

        ' Slot 7 holds articles 92 to 95 and follows slot 6 directly. Its heading starts right
        ' after the two line breaks that end slot 6.
        all_content_chap(7) = "第８章　地方自治" & vbCrLf & vbCrLf _
                    & "[第92条]　" & vbCrLf & vbCrLf & "地方公共団体の組織及び運営に関する事項は、地方自治の本旨に基いて、法律でこれを定める。" & vbCrLf & vbCrLf _
                    & "[第93条]　" & vbCrLf & vbCrLf & "地方公共団体には、法律の定めるところにより、その議事機関として議会を設置する。" & vbCrLf & vbCrLf _
                    & "２　地方公共団体の長、その議会の議員及び法律の定めるその他の吏員は、その地方公共団体の住民が、直接これを選挙する。" & vbCrLf & vbCrLf _
                    & "[第94条]　" & vbCrLf & vbCrLf & "地方公共団体は、その財産を管理し、事務を処理し、及び行政を執行する権能を有し、法律の範囲内で条]例を制定することができる。" & vbCrLf & vbCrLf _
                    & "[第95条]　" & vbCrLf & vbCrLf & "一の地方公共団体のみに適用される特別法は、法律の定めるところにより、その地方公共団体の住民の投票においてその過半数の同意を得なければ、国会は、これを制定することができない。" & vbCrLf & vbCrLf

        ' Slot 8 holds article 96 only, with a full-width digit in its heading. That matches the
        ' drop-down table, so a heading keyword that works in one view works in the other.
        all_content_chap(8) = "第９章　改正" & vbCrLf & vbCrLf _
                    & "[第96条]　" & vbCrLf & vbCrLf & "この憲法の改正は、各議院の総議員の３分の２以上の賛成で、国会が、これを発議し、国民に提案してその承認を経なければならない。この承認には、特別の国民投票又は国会の定める選挙の際行はれる投票において、その過半数の賛成を必要とする。" & vbCrLf & vbCrLf _
                    & "２　憲法改正について前項の承認を経たときは、天皇は、国民の名で、この憲法と一体を成すものとして、直ちにこれを公布する。" & vbCrLf & vbCrLf

        ' Slot 9 switches the chapter headings to ASCII digits. A keyword for a chapter heading
        ' therefore needs full-width digits for chapters 1 to 9 and ASCII digits from chapter 10
        ' on.
        all_content_chap(9) = "第10章　最高法規" & vbCrLf & vbCrLf _
                    & "[第97条]　" & vbCrLf & vbCrLf & "この憲法が日本国民に保障する基本的人権は、人類の多年にわたる自由獲得の努力の成果であつて、これらの権利は、過去幾多の試錬に堪へ、現在及び将来の国民に対し、侵すことのできない永久の権利として信託されたものである。" & vbCrLf & vbCrLf _
                    & "[第98条]　" & vbCrLf & vbCrLf & "この憲法は、国の最高法規であつて、その条]規に反する法律、命令、詔勅及び国務に関するその他の行為の全部又は一部は、その効力を有しない。" & vbCrLf & vbCrLf _
                    & "２　日本国が締結した条]約及び確立された国際法規は、これを誠実に遵守することを必要とする。" & vbCrLf & vbCrLf _
                    & "[第99条]　" & vbCrLf & vbCrLf & "天皇又は摂政及び国務大臣、国会議員、裁判官その他の公務員は、この憲法を尊重し擁護する義務を負ふ。" & vbCrLf & vbCrLf

        ' Slot 10 holds articles 100 to 103. It is the last chapter in the joined text, so a
        ' keyword found only here needs the longest search from offset 0.
        all_content_chap(10) = "第11章　補則" & vbCrLf & vbCrLf _
                    & "[第100条]　" & vbCrLf & vbCrLf & "この憲法は、公布の日から起算して６箇月を経過した日から、これを施行する。" & vbCrLf & vbCrLf _
                    & "２　この憲法を施行するために必要な法律の制定、参議院議員の選挙及び国会召集の手続並びにこの憲法を施行するために必要な準備手続は、前項の期日よりも前に、これを行ふことができる。" & vbCrLf & vbCrLf _
                    & "[第101条]　" & vbCrLf & vbCrLf & "この憲法施行の際、参議院がまだ成立してゐないときは、その成立するまての間、衆議院は、国会としての権限を行ふ。" & vbCrLf & vbCrLf _
                    & "[第102条]　" & vbCrLf & vbCrLf & "この憲法による[第一期の参議院議員のうち、その半数の者の任期は、これを３年とする。その議員は、法律の定めるところにより、これを定める。" & vbCrLf & vbCrLf _
                    & "[第103条]　" & vbCrLf & vbCrLf & "この憲法施行の際現に在職する国務大臣、衆議院議員及び裁判官並びにその他の公務員で、その地位に相応する地位がこの憲法で認められてゐる者は、法律で特別の定をした場合を除いては、この憲法施行のため、当然にはその地位を失ふことはない。但し、この憲法によつて、後任者が選挙又は任命されたときは、当然その地位を失ふ。" & vbCrLf & vbCrLf

        ' The preamble is last, so in the full text it follows chapter 11. Every entry ends with
        ' two line breaks, and the entries are joined with no separator, so a blank line is left
        ' between chapters.
        all_content_chap(11) = "－前文－" & vbCrLf & vbCrLf _
                    & "日本国民は、正当に選挙された国会における代表者を通じて行動し、われらとわれらの子孫のために、諸国民との協和による成果と、わが国全土にわたつて自由のもたらす恵沢を確保し、政府の行為によつて再び戦争の惨禍が起ることのないやうにすることを決意し、ここに主権が国民に存することを宣言し、この憲法を確定する。" & vbCrLf & vbCrLf _
                    & "そもそも国政は、国民の厳粛な信託によるものてあつて、その権威は国民に由来し、その権力は国民の代表者がこれを行使し、その福利は国民がこれを享受する。" & vbCrLf & vbCrLf _
                    & "これは人類普遍の原理であり、この憲法は、かかる原理に基くものである。われらは、これに反する一切の憲法、法令及び詔勅を排除する。" & vbCrLf & vbCrLf _
                    & "日本国民は、恒久の平和を念願し、人間相互の関係を支配する崇高な理想を深く自覚するのであつて、平和を愛する諸国民の公正と信義に信頼して、われらの安全と生存を保持しようと決意した。" & vbCrLf & vbCrLf _
                    & "われらは、平和を維持し、専制と隷従、圧迫と偏狭を地上から永遠に除去しようと努めてゐる国際社会において、名誉ある地位を占めたいと思ふ。われらは、全世界の国民が、ひとしく恐怖と欠乏から免かれ、平和のうちに生存する権利を有することを確認する。" & vbCrLf & vbCrLf _
                    & "われらは、いづれの国家も、自国のことのみに専念して他国を無視してはならないのであつて、政治道徳の法則は、普遍的なものであり、この法則に従ふことは、自国の主権を維持し、他国と対等関係に立たうとする各国の責務であると信ずる。" & vbCrLf & vbCrLf _
                    & "日本国民は、国家の名誉にかけ、全力をあげてこの崇高な理想と目的を達成することを誓ふ。" & vbCrLf & vbCrLf

        'テキストを変数に読み込む
        TextBox1.Text = all_content_chap(0) _
                        & all_content_chap(1) _
                        & all_content_chap(2) _
                        & all_content_chap(3) _
                        & all_content_chap(4) _
                        & all_content_chap(5) _
                        & all_content_chap(6) _
                        & all_content_chap(7) _
                        & all_content_chap(8) _
                        & all_content_chap(9) _
                        & all_content_chap(10) _
                        & all_content_chap(11)

        ' An offset in a chapter means nothing in the full text, so a search from a chapter starts
        ' at the top. Only from the full text does it go on after the selection, so searching
        ' again for the same word finds the next place.
        If TextBox1.Text <> shown_text Then
            ' Any caret or selection the user left in a chapter view is dropped here. For example,
            ' after a match at offset 100 with a two-character keyword, the selection ends at 102
            ' and the next search starts there. If nothing lies past 102, IndexOf returns -1, the
            ' message shows, and the selection stays, so the next search starts at 102 again.
            result_pos = 0
        End If

        ' A culture-sensitive search under the current culture, starting at result_pos. The start
        ' never exceeds the length: it is 0, or it was read in this same text. IndexOf also
        ' accepts a start equal to the length and returns -1 there.
        result_num = TextBox1.Text.IndexOf(keyword, result_pos)

        'テキストボックス内のある文字列の位置を調べる
        If result_num > -1 Then
            'OK。選択する
            TextBox1.Select(result_num, keyword.Length())
            ' Select put the caret at the match, and this scrolls the multi-line box so the match
            ' is visible. HideSelection is off on the box, so the highlight stays visible even
            ' though focus was on the menu and the input box.
            TextBox1.ScrollToCaret()
        Else
            'NG。なかった
            MessageBox.Show(keyword & "が見つかりません", "検索")
        End If

    End Sub

End Class
