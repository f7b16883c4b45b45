' Runs a three-card draw on a Windows form. A click picks three different whole numbers from 1 to
' 22, and each number selects one of 22 card images and a French text for the past, present and
' future slots. Button1_Click does the whole job in one pass: it draws until the three numbers are
' pairwise distinct, checks whether the button already shows the farewell message, then fills
' three picture boxes and three text boxes through three parallel Select Case tables. The only
' state carried from one click to the next is Button1's text and font, which the end of the
' handler rewrites, so the first click shows a draw and a later click closes the form.
Namespace Tarot
''' <summary>
''' Pairs Passé with TextBox1, Présent with TextBox2 and Futur with TextBox3. The card numbers live
''' only in locals of the click handler, so nothing about a draw survives the call except what it
''' writes into these controls and into Button1.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Order matters here. The numbers are drawn first, then the button text is tested, then the
    ''' three slots are filled, and the button is relabelled last. Because the relabelling comes
    ''' after the test, the first click can never close the form: it always sees the original
    ''' caption, shows a draw and only then sets the caption that the next click will match.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'chaque cliquage sur le boutton genere un nombre aléatoire entier dont l'interval est pris en compte pour générer une image

        ' Génère un nombre entier entre 1 et 22.
        'on remarque que l'opérateur "Rnd" choisit un nombre entre 0 et 1 qu'il fait ensuite "rentrer" dans l'intervalle de nombre de façon homogène
        'comme on utilise "Int", le résultat est un entier.
        'le +1 permet d'avoir des résultats dans l'intervalle [1, 22] et pas [0, 21]. Sans lui, les tests Case (Sélect) comparent un entier dans l'intervalle [0, 21]
        'alors que les images des cartes sont numérotés dans l'intervalle [1, 22]
        Randomize()
        'Dès qu'on tombe sur un bon set pour les 3 variables, on sort de la boucle puis on affiche.
        Dim cartePassé As Integer
        ' Like cartePassé, these are reset to 0 on every call, which is what forces the loop below
        ' to draw. Giving them distinct starting values would skip the draw entirely.
        Dim cartePrésent As Integer
        ' The three locals are the card numbers for the three slots; each must end up in 1 to 22
        ' and differ from the other two before any Select Case below runs.
        Dim carteFutur As Integer
        ' In VB, And evaluates both sides, so all three comparisons are checked on every pass, and
        ' the loop ends only when all three pairs differ. On entry all three are 0, so the
        ' condition is false and at least one draw always happens. A clash redraws all three
        ' numbers, not just the duplicate: drawing 5, 5, 12 fails and starts over. A pass succeeds
        ' with probability 22·21·20 / 22³ = 9240 / 10648, about 0.87, so most clicks need one pass
        ' and rarely more than two.
        Do Until (cartePassé <> cartePrésent) And (cartePassé <> carteFutur) And (cartePrésent <> carteFutur)
            ' Worked range: Rnd returns a Single in [0, 1), so 22 * Rnd() is in [0, 22) and adding
            ' 1 gives [1, 23). For example, Rnd = 0.0 gives 1.0 and Int gives 1; Rnd = 0.999 gives
            ' 22.978 and Int gives 22. The result is already whole, so storing it in an Integer
            ' changes nothing. Each value has the same 1-in-22 chance.
            cartePassé = Int(22 * Rnd() + 1)
            ' Drawn independently of cartePassé, so it can repeat it; only the loop condition
            ' above rules that out.
            cartePrésent = Int(22 * Rnd() + 1)
            ' The third independent draw. A collision with either earlier number sends control
            ' back to the top of the loop for a full redraw.
            carteFutur = Int(22 * Rnd() + 1)
        Loop


        ' Matches only if Button1.Text equals the string set at the end of this handler, character
        ' for character. If either literal is edited on its own, the second click would draw again
        ' instead of closing. On the first click the button still has its initial caption, so this
        ' line does nothing.
        If Button1.Text = "Revenez un autre jour pour un autre tirage" Then Me.Close()
        ' Fills the past slot: the image goes into Passé and the past-tense text into TextBox1.
        ' There is no Case Else. The loop only lets values 1 to 22 through and every one has a
        ' Case, so exactly one branch always runs. A value outside that range would leave the
        ' previous picture and text in place.
        Select Case cartePassé
            ' Card numbers are 1-based while the resource names are 0-based, so Case n always
            ' loads My.Resources._(n-1): here 1 loads _0.
            Case 1
                ' My.Resources._0 is the strongly typed property for the image resource named 0.
                ' The leading underscore is there because a VB identifier cannot start with a
                ' digit.
                Passé.Image = My.Resources._0
                TextBox1.Text = "Tu as osé sortir de ta routine et prendre un chemin que tu ne connaissais pas. Même si tu ne savais pas exactement où cela te mènerait, cette expérience t’a appris à faire confiance à ton élan."
            Case 2
                Passé.Image = My.Resources._1
                TextBox1.Text = "Tu as su utiliser tes idées, tes talents et les ressources à ta disposition pour faire avancer une situation. Cette expérience t’a montré que tu pouvais agir concrètement pour atteindre un objectif."
            Case 3
                Passé.Image = My.Resources._2
                TextBox1.Text = "Dans le passé, tu as peut-être senti qu’une situation cachait quelque chose de plus profond. En prenant le temps d’observer et d’écouter ton intuition, tu as pu mieux comprendre ce qui se passait."
            Case 4
                Passé.Image = My.Resources._3
                TextBox1.Text = "Une période de croissance, de créativité ou de rapprochement a marqué ton parcours. Tu as peut-être consacré beaucoup d’énergie à un projet ou à une personne, et tes efforts ont contribué à son développement."
            Case 5
                Passé.Image = My.Resources._4
                TextBox1.Text = "Tu as travaillé à établir des bases solides, même si cela demandait de la patience et de la discipline. Les décisions prises à cette époque ont contribué à apporter plus de structure à ta vie."
            Case 6
                Passé.Image = My.Resources._5
                TextBox1.Text = "Les conseils, les traditions ou les enseignements d’une personne de confiance ont pu influencer tes choix. Cette expérience t’a aidé à mieux comprendre les valeurs qui comptent pour toi."
            Case 7
                Passé.Image = My.Resources._6
                TextBox1.Text = "Une relation ou une décision importante a joué un rôle dans ton parcours. Le choix que tu as fait t’a peut-être rapproché de ce qui correspond réellement à tes valeurs et à tes besoins."
            Case 8
                Passé.Image = My.Resources._7
                TextBox1.Text = "Ta détermination t’a permis de traverser un obstacle ou de poursuivre ton chemin malgré les difficultés. Tu as appris qu’en gardant un objectif en tête, tu pouvais reprendre les choses en main."
            Case 9
                Passé.Image = My.Resources._8
                TextBox1.Text = "Tu as fait preuve de courage et de maîtrise dans une situation qui demandait de la patience. Plutôt que de réagir brusquement, tu as trouvé la force de garder ton calme et de continuer."
            ' Case 10 loads _9, which keeps the same one-off shift as every other branch.
            Case 10
                Passé.Image = My.Resources._9
                ' The text is a plain string literal shown as is in TextBox1. Any spacing inside
                ' the quotes, including at the start, appears in the box.
                TextBox1.Text = " Une période de recul ou de solitude t’a permis de réfléchir à tes besoins et à tes priorités. Ce temps passé à mieux te connaître t’a donné une perspective plus claire sur ton chemin."
            Case 11
                Passé.Image = My.Resources._10
                TextBox1.Text = "Un changement imprévu a modifié le cours d’une situation. Même si tu n’avais pas tout choisi, cette période t’a appris à t’adapter et à reconnaître les occasions qui se présentent."
            Case 12
                Passé.Image = My.Resources._11
                TextBox1.Text = "Une décision ou une situation passée a entraîné des conséquences que tu comprends mieux aujourd’hui. Cette expérience t’a appris l’importance d’agir avec honnêteté et de considérer les faits."
            Case 13
                Passé.Image = My.Resources._12
                TextBox1.Text = "Un retard ou une période d’attente t’a peut-être obligé à mettre tes projets sur pause. Ce temps t’a permis de regarder les choses sous un angle différent et de comprendre ce qui devait changer."
            Case 14
                Passé.Image = My.Resources._13
                TextBox1.Text = "Une étape importante s’est terminée, laissant derrière elle des habitudes ou des attentes qui ne te convenaient plus. Cette fin a pu être difficile, mais elle a aussi créé de l’espace pour le changement."
            Case 15
                Passé.Image = My.Resources._14
                TextBox1.Text = "Après une période agitée, tu as commencé à retrouver un meilleur équilibre. Tu as appris à avancer avec plus de patience et à réunir des éléments qui semblaient difficiles à concilier."
            Case 16
                Passé.Image = My.Resources._15
                TextBox1.Text = "Une peur, une habitude ou un attachement a peut-être limité ta liberté de choisir. En reconnaissant son influence, tu as déjà fait un premier pas vers une plus grande autonomie."
            Case 17
                Passé.Image = My.Resources._16
                TextBox1.Text = "Un changement soudain a bouleversé tes plans ou tes certitudes. Même si cette période a pu être déstabilisante, elle t’a montré quelles bases avaient besoin d’être repensées."
            Case 18
                Passé.Image = My.Resources._17
                TextBox1.Text = "L’espoir t’a aidé à retrouver ton souffle après une période incertaine. Même lorsque les choses avançaient lentement, tu as pu entrevoir une direction plus encourageante."
            Case 19
                Passé.Image = My.Resources._18
                TextBox1.Text = "Des doutes ou des informations incomplètes ont pu rendre une situation difficile à comprendre. Avec le recul, tu commences peut-être à distinguer ce qui venait de tes craintes et ce qui était réellement présent."
            Case 20
                Passé.Image = My.Resources._19
                TextBox1.Text = "Une réussite ou un moment heureux t’a apporté de la confiance et de la satisfaction. Ce souvenir peut encore te rappeler ce que tu es capable d’accomplir lorsque tu avances avec enthousiasme."
            Case 21
                Passé.Image = My.Resources._20
                TextBox1.Text = "Une prise de conscience t’a amené à revoir une décision ou une partie de ton histoire. Cette réflexion t’a aidé à mieux comprendre ce que tu souhaitais garder et ce que tu étais prêt à laisser derrière toi."
            ' Last entry of the past table: the highest number the draw can produce, 22, loads the
            ' last resource, _21.
            Case 22
                ' With _0 to _21 reached by cases 1 to 22, all 22 image resources are used by this
                ' table. Adding a card means extending the draw range in the loop and adding a
                ' Case to each of the three tables.
                Passé.Image = My.Resources._21
                TextBox1.Text = "Tu as achevé une étape importante et les efforts que tu as fournis t’ont permis d’aller plus loin. Cette réussite marque la fin d’un cycle et montre tout le chemin que tu as parcouru."

        End Select
        ' Same number-to-image table as above, with present-tense texts. Because cartePrésent differs
        ' from cartePassé, the present card is never the same as the past one. The texts for a
        ' given card differ between the three blocks, so changing a card means editing all three.
        Select Case cartePrésent
            ' Fills the present slot into Présent and TextBox2. The mapping from number to image
            ' is identical to the past table: the same number always gives the same picture. Only
            ' the wording differs, which is in the present tense and gives advice.
            Case 1
                ' Case 1 again loads _0. If a resource is renamed, this line and its twins in the
                ' past and future tables must all change together, or the same card number would
                ' show different pictures in different slots.
                Présent.Image = My.Resources._0
                TextBox2.Text = "Une nouvelle aventure pourrait se présenter à toi. Garde l’esprit ouvert et accueille les possibilités, tout en prenant le temps de réfléchir avant de faire un grand saut."
            Case 2
                Présent.Image = My.Resources._1
                TextBox2.Text = "Tu possèdes déjà plusieurs des outils nécessaires pour réussir. Fais confiance à tes capacités, organise tes idées et choisis une première action claire pour donner vie à ton projet."
            Case 3
                Présent.Image = My.Resources._2
                TextBox2.Text = "Toutes les réponses ne sont peut-être pas encore visibles. Accorde-toi un moment de calme, observe les détails et écoute ce que tu ressens avant de prendre une décision."
            Case 4
                Présent.Image = My.Resources._3
                TextBox2.Text = "Quelque chose dans ta vie a le potentiel de s’épanouir. Prends soin de tes projets et de tes relations, mais pense aussi à te réserver du temps pour te reposer et profiter de ce que tu as déjà."
            Case 5
                Présent.Image = My.Resources._4
                TextBox2.Text = "Pour avancer, il sera utile de mettre de l’ordre dans tes priorités et de définir des limites claires. Une approche organisée t’aidera à garder le contrôle et à faire des progrès réguliers."
            Case 6
                Présent.Image = My.Resources._5
                TextBox2.Text = "Tu pourrais trouver un éclairage utile en parlant à une personne expérimentée ou en apprenant une nouvelle méthode. Reste toutefois fidèle à tes valeurs lorsque tu évalues les conseils reçus."
            Case 7
                Présent.Image = My.Resources._6
                ' Case 7 of the present table: the image is _6, following the same n-1 rule as the
                ' other branches.
                TextBox2.Text = " Une décision importante demande de la sincérité envers toi-même et envers les autres. Prends le temps de voir ce que tu souhaites vraiment avant de t’engager dans une direction."
            Case 8
                Présent.Image = My.Resources._7
                TextBox2.Text = "Tu avances vers un objectif, mais tu devras garder le cap et maîtriser les distractions. Avec de la discipline et une direction claire, tu pourras faire des progrès importants."
            Case 9
                Présent.Image = My.Resources._8
                TextBox2.Text = "La douceur, la patience et la confiance en toi seront plus efficaces que la précipitation. Tu as la capacité de faire face à la situation avec calme, même si elle te semble difficile."
            Case 10
                Présent.Image = My.Resources._9
                TextBox2.Text = "Tu gagnerais à ralentir et à prendre un peu de distance avant de choisir la prochaine étape. Un moment de réflexion pourrait t’aider à reconnaître ce qui compte vraiment pour toi."
            Case 11
                Présent.Image = My.Resources._10
                TextBox2.Text = "Les circonstances sont peut-être en train d’évoluer. Reste souple et attentif : une porte pourrait s’ouvrir, mais il faudra peut-être ajuster tes plans pour la franchir."
            Case 12
                Présent.Image = My.Resources._11
                TextBox2.Text = "Une situation demande un regard juste et équilibré. Prends en compte les faits, les responsabilités de chacun et les conséquences possibles avant de trancher."
            Case 13
                Présent.Image = My.Resources._12
                TextBox2.Text = "Si tu as l’impression d’être bloqué, essaie de changer ta façon d’aborder la situation. Une pause réfléchie peut parfois t’aider à voir une solution que tu ne remarquais pas auparavant."
            Case 14
                Présent.Image = My.Resources._13
                TextBox2.Text = "Tu traverses peut-être une période de transition. En acceptant de laisser partir ce qui n’a plus sa place, tu pourras consacrer ton énergie à ce qui commence à se développer."
            Case 15
                Présent.Image = My.Resources._14
                TextBox2.Text = "Cherche un juste milieu entre tes besoins et ceux des autres. En prenant le temps d’agir sans précipitation, tu pourras améliorer la situation pas à pas."
            Case 16
                Présent.Image = My.Resources._15
                TextBox2.Text = "Demande-toi ce qui te retient ou te pousse à agir contre tes propres besoins. En examinant la situation avec honnêteté, tu pourras reprendre peu à peu le contrôle de tes choix."
            Case 17
                Présent.Image = My.Resources._16
                TextBox2.Text = "Une situation pourrait te demander de reconnaître ce qui ne fonctionne plus. Affronter les faits et accepter les ajustements nécessaires t’aidera à reconstruire sur des bases plus solides."
            Case 18
                Présent.Image = My.Resources._17
                TextBox2.Text = "C’est le moment de retrouver confiance dans tes possibilités et de te rapprocher de ce qui t’inspire. Avance tranquillement : chaque petit progrès peut t’aider à retrouver ton élan."
            Case 19
                Présent.Image = My.Resources._18
                TextBox2.Text = "Tout n’est peut-être pas aussi clair qu’il y paraît. Évite de tirer des conclusions trop vite et cherche à obtenir les informations qui te manquent avant d’agir."
            Case 20
                Présent.Image = My.Resources._19
                TextBox2.Text = "Tu peux profiter d’une période de clarté, d’énergie et de rapprochement. Partage tes réussites avec les personnes qui comptent pour toi et laisse-toi apprécier le moment présent."
            Case 21
                Présent.Image = My.Resources._20
                TextBox2.Text = "Tu arrives à un moment où il devient important de faire le point sur ton parcours. Écoute ce qui te pousse à changer et choisis une direction qui correspond davantage à la personne que tu es aujourd’hui."
            ' Highest present-tense value, 22, maps to _21, closing the present table with the
            ' same coverage as the past one.
            Case 22
                Présent.Image = My.Resources._21
                TextBox2.Text = "Tu approches d’un accomplissement ou tu peux déjà constater les résultats d’un long travail. Prends le temps de reconnaître tes progrès avant de choisir le prochain objectif."

        End Select
        ' Third copy of the table, for the future. carteFutur differs from both others, so the
        ' three pictures are always three different cards.
        Select Case carteFutur
            ' Fills the future slot into Futur and TextBox3 with forward-looking texts. Like the
            ' other two blocks, it has no Case Else and relies on the loop having left carteFutur
            ' inside 1 to 22.
            Case 1
                ' Same n-1 offset: card 1 shows _0. For a draw of 5, 14, 20, the slots show _4,
                ' _13 and _19 respectively.
                Futur.Image = My.Resources._0
                TextBox3.Text = "Un nouveau départ t’attend, avec l’occasion d’explorer une direction différente. Tu n’auras pas besoin de tout prévoir : avance avec curiosité et apprends en chemin."
            Case 2
                Futur.Image = My.Resources._1
                TextBox3.Text = "Une occasion te permettra bientôt de montrer ce dont tu es capable. Ta créativité et ta détermination pourraient transformer une idée prometteuse en résultat concret."
            Case 3
                Futur.Image = My.Resources._2
                TextBox3.Text = "Une vérité ou une information importante pourrait bientôt se révéler. Fais preuve de patience : ce que tu dois savoir deviendra plus clair au bon moment."
            Case 4
                Futur.Image = My.Resources._3
                TextBox3.Text = "Une période plus abondante et créative pourrait s’ouvrir devant toi. Un projet, une relation ou une nouvelle idée gagnera en importance si tu lui accordes l’attention nécessaire."
            Case 5
                Futur.Image = My.Resources._4
                TextBox3.Text = "Tes efforts pourraient apporter davantage de stabilité à une situation. En restant constant et en assumant tes responsabilités, tu pourras bâtir quelque chose de durable."
            Case 6
                Futur.Image = My.Resources._5
                TextBox3.Text = "Un apprentissage, un engagement ou une tradition pourrait prendre une place importante dans ta vie. Cette expérience t’apportera des repères et t’aidera à avancer avec plus de confiance."
            Case 7
                Futur.Image = My.Resources._6
                TextBox3.Text = "Une relation, une collaboration ou une entente pourrait se renforcer. Pour que ce lien grandisse, il faudra miser sur une communication honnête et des choix faits d’un commun accord."
            Case 8
                Futur.Image = My.Resources._7
                TextBox3.Text = "Tes efforts pourraient mener à une victoire ou à une avancée importante. Continue d’avancer avec confiance, tout en restant prêt à ajuster ta route si les circonstances changent."
            Case 9
                Futur.Image = My.Resources._8
                TextBox3.Text = "Tu découvriras en toi le courage nécessaire pour surmonter une épreuve. En avançant avec patience et compassion, tu pourras obtenir un résultat plus solide que par la seule force."
            Case 10
                Futur.Image = My.Resources._9
                TextBox3.Text = "Une période de réflexion t’apportera une réponse que tu ne trouverais pas en te pressant. En prenant le temps d’écouter tes propres idées, tu pourras avancer avec plus de sagesse."
            Case 11
                Futur.Image = My.Resources._10
                TextBox3.Text = "Un tournant favorable pourrait se présenter après une période de changements. Saisis les occasions avec discernement et rappelle-toi que chaque étape peut t’apporter une nouvelle perspective."
            Case 12
                ' Case 12 loads _11; the future wording for this card is its own string and is not
                ' shared with TextBox1 or TextBox2.
                Futur.Image = My.Resources._11
                TextBox3.Text = "Une situation pourrait trouver un dénouement plus équitable. En restant honnête et en assumant tes choix, tu seras mieux préparé à accueillir le résultat."
            Case 13
                Futur.Image = My.Resources._12
                TextBox3.Text = "Un compromis ou un changement de perspective pourrait être nécessaire avant de poursuivre. Cette étape temporaire t’aidera à avancer plus librement par la suite."
            Case 14
                Futur.Image = My.Resources._13
                TextBox3.Text = "Une transformation importante t’amènera à aborder une nouvelle étape. Même si le changement demande du temps, il pourrait t’aider à construire une vie plus conforme à tes besoins."
            Case 15
                Futur.Image = My.Resources._14
                TextBox3.Text = "L’harmonie pourrait revenir progressivement dans ta vie. Une approche calme et mesurée t’aidera à rapprocher les personnes ou les idées qui semblaient éloignées."
            Case 16
                Futur.Image = My.Resources._15
                TextBox3.Text = "Tu pourrais bientôt prendre tes distances avec une habitude ou une situation qui t’encombre. Le changement demandera de la détermination, mais chaque petit pas renforcera ta liberté."
            Case 17
                Futur.Image = My.Resources._16
                TextBox3.Text = "Un changement important pourrait t’amener à revoir tes projets. Ce bouleversement ouvrira aussi la possibilité de construire quelque chose de plus stable et plus authentique."
            Case 18
                Futur.Image = My.Resources._17
                TextBox3.Text = "Une période plus lumineuse pourrait s’ouvrir devant toi. Un rêve ou un projet que tu gardais en tête pourrait reprendre vie et te donner une raison d’espérer."
            Case 19
                Futur.Image = My.Resources._18
                TextBox3.Text = "Les incertitudes devraient se dissiper peu à peu. En prenant le temps de vérifier les faits et de faire confiance à ton intuition, tu verras plus clairement quelle direction choisir."
            Case 20
                Futur.Image = My.Resources._19
                TextBox3.Text = "Une bonne nouvelle ou une réussite pourrait bientôt illuminer ton parcours. Les efforts que tu as fournis pourraient enfin être reconnus et t’apporter une joie méritée."
            Case 21
                Futur.Image = My.Resources._20
                TextBox3.Text = "Une nouvelle possibilité pourrait te donner l’occasion de recommencer avec une meilleure compréhension de toi-même. En tirant des leçons du passé, tu pourras aborder cette étape avec plus de confiance."
            ' Final branch of the last table. After this block, all three picture boxes and all
            ' three text boxes hold the current draw.
            Case 22
                ' Card 22 loads _21, the last resource, matching the last branch of the other two
                ' tables.
                Futur.Image = My.Resources._21
                TextBox3.Text = "Un cycle pourrait se terminer par une réussite ou un sentiment d’accomplissement. Cette conclusion te permettra de célébrer le chemin parcouru et de te préparer à une nouvelle étape."
        End Select
        ' Font's size is read-only, so the code builds a new Font. It copies the current family
        ' name and style from Button1 and sets the size to 18 points. The result is assigned to
        ' the button and carries over to every later click.
        Button1.Font = New Font(Button1.Font.Name, 18, Button1.Font.Style)
        ' This caption is the exact string tested before the Select blocks. Setting it marks the
        ' draw as done, so the next click closes the form instead of drawing again.
        Button1.Text = "Revenez un autre jour pour un autre tirage"
    End Sub
End Class
End Namespace
