Option Explicit On
Imports System
Imports System.Collections

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills every reference list by fixed index, then builds LISTE_A to LISTE_E from the
    ''' per-domain sub-lists. Only the LISTE_* arrays are sized here. Every other array must already
    ''' be dimensioned to at least the highest index written below, or the assignment throws
    ''' IndexOutOfRangeException. The sub-lists are filled before the merge at the end, so the
    ''' combined lists only hold domain text once this whole method has run.
    ''' </summary>
    Private Sub INIT_BIBLIOTHEQUE()

        'Compétences générales   
        question_transversale(0) = ""
        ' In this list and the others that begin with an empty entry, slot 0 holds no item. The
        ' first real item sits at index 1, so an item's number and its index are the same.
        question_transversale(1) = "ENJEUX RELEVANT DE LA MUSIQUE « pure »"
        ' Entries 1 to 3 share the prefix "ENJEUX RELEVANT DE LA MUSIQUE", entries 4 to 6 share
        ' "LA MUSIQUE EN LIEN A D'AUTRES DOMAINES ARTISTIQUES", and entries 7 to 11 share
        ' "RELATIONS DE LA MUSIQUE A DES ENJEUX GENERAUX". The group name is not stored anywhere
        ' else. It is repeated in full inside every entry, so renaming a group means editing each
        ' of its strings.
        question_transversale(2) = "ENJEUX RELEVANT DE LA MUSIQUE narrative, descriptive, figurative"
        ' Of the three first-group entries, only this one has " : " after MUSIQUE. Splitting the
        ' strings on that separator would therefore break entry 3 into two parts but leave entries
        ' 1 and 2 whole.
        question_transversale(3) = "ENJEUX RELEVANT DE LA MUSIQUE : spiritualité et symboles"
        ' These strings mix straight ' and typographic ’ apostrophes, and also use « », œ and
        ' accented letters. The exact characters are part of each value, so re-saving the file
        ' under another encoding changes the stored text.
        question_transversale(4) = "LA MUSIQUE EN LIEN A D'AUTRES DOMAINES ARTISTIQUES : Musique et arts du visuel (cinéma documentaire, de fiction, d’animation, comédie musicale ...)"
        ' From entry 4 to entry 11, each string has a single " : " between the group name and the
        ' theme. The examples for each theme follow in parentheses and end with "...".
        question_transversale(5) = "LA MUSIQUE EN LIEN A D'AUTRES DOMAINES ARTISTIQUES : Musique et arts du spectacle vivant (opéra, danse, ballet, expressions corporelles et gestuelles, arts de la rue ...)"
        question_transversale(6) = "LA MUSIQUE EN LIEN A D'AUTRES DOMAINES ARTISTIQUES : Musique et arts du langage (relation du texte à la musique, opéra, chanson, mélodie, poésie, littérature, théâtre ...)"
        ' Entry 7 opens the third group, which runs to index 11. The catch-all at index 12 carries
        ' no group prefix.
        question_transversale(7) = "RELATIONS DE LA MUSIQUE A DES ENJEUX GENERAUX : Musique et métissages (savant / populaire, ancien / moderne, occidental / non-occidental ...)"
        question_transversale(8) = "RELATIONS DE LA MUSIQUE A DES ENJEUX GENERAUX : Musique, fonctions et circonstances (sociales, économiques, publicitaires, industrielles, historiques, mémorielles ...)"
        question_transversale(9) = "RELATIONS DE LA MUSIQUE A DES ENJEUX GENERAUX : Musique, interprétation et recréation (arrangement, transcription, pastiches, citations, références ...)"
        question_transversale(10) = "RELATIONS DE LA MUSIQUE A DES ENJEUX GENERAUX : Musique intention et mémoire (besoin de notation, fidélité à l’intention initiale, authenticité ...)"
        ' This is the highest-numbered themed entry. If a new theme is inserted after it, the
        ' catch-all moves up one index. Any index 12 already held elsewhere would then point to
        ' that new theme.
        question_transversale(11) = "RELATIONS DE LA MUSIQUE A DES ENJEUX GENERAUX : Musique et société contemporaine (musique vivante enregistrée, technologies et diffusion musicales, droit d’auteur ...)"
        ' The catch-all entry is last. A theme inserted before it moves it to a higher index.
        question_transversale(12) = "AUTRE CHAMP THEMATIQUE"

        ' percevoir fills indices 1 to 13 after the empty slot 0, so its array needs an upper
        ' bound of at least 13. Each entry starts with "à" or "que". The entries read as the end
        ' of a sentence that begins elsewhere, not as standalone labels.
        percevoir(0) = ""
        percevoir(1) = "à se rendre disponible à la perception des sons et de la musique (silence, concentration)"
        percevoir(2) = "à tirer parti de la subjectivité de sa perception plutôt que d'en rester dépendant"
        percevoir(3) = "que sentiment et émotion sont des révélateurs d'une réalité complexe et permettent de comprendre les significations portées par la musique"
        percevoir(4) = "que l'émotion est un sentiment relatif, propre à chaque individu, qu'elle ne présume pas de l'objectivité des faits et doit être acceptée pour ce qu'elle est chez lui et chez les autres"
        percevoir(5) = "à formuler l'état de sa perception subjective ou objective avec un vocabulaire approprié et pour partie spécifique"
        percevoir(6) = "à décrire, identifier et caractériser les éléments constitutifs du phénomène musical"
        percevoir(7) = "à comparer les musiques pour induire, déduire et vérifier des connaissances qu'il utilisera ensuite dans d'autres contextes"
        percevoir(8) = "à analyser son environnement sonore, à identifier les sources qui le constituent et en comprendre les significations"
        percevoir(9) = "que l'oreille peut orienter son attention dans une direction particulière, sélectionner certaines informations parmi beaucoup d'autres"
        percevoir(10) = "que sa capacité à percevoir nourrit sa capacité à produire et réciproquement"
        percevoir(11) = "à mobiliser sa mémoire sur des objets musicaux de plus en plus longs et complexes"
        percevoir(12) = "à transposer ses connaissances et compétences vers des musiques qu'il écoute de sa propre initiative"
        ' This is the last entry in percevoir. An item appended after it takes index 14. This
        ' method does not ReDim percevoir, so the array's declared upper bound must be raised to
        ' match.
        percevoir(13) = "que l'oreille est un instrument intelligent, sensible et souvent virtuose, mais qu'elle est aussi fragile et que son altération est irréversible"

        ' culture uses indices 0 to 7 with slot 0 empty, so it needs an upper bound of at least 7.
        ' As in percevoir, each entry begins with "que" or "à".
        culture(0) = ""
        culture(1) = "que la sensibilité musicale peut varier selon l'époque ou la situation géographique du créateur comme de l'auditeur"
        culture(2) = "à respecter l'expression de la sensibilité de chacun"
        culture(3) = "que la musique témoigne toujours de contextes qui la dépassent, qu'il s'agisse de faits historiques ou d'espaces géographiques"
        culture(4) = "que la création musicale aujourd'hui est à la croisée de diverses influences et traditions, dans tous les cas l'expression d'un contexte original et complexe"
        culture(5) = "que toute culture se construit dans un faisceau de traditions, de contraintes et que sa sensibilité dépend de la connaissance des codes, conventions et techniques qui la fondent"
        culture(6) = "que la musique est faite de continuités et de ruptures, d'invariants par delà l'histoire et la géographie mais aussi de spécificités qui jalonnent les langages et les esthétiques"
        ' This is the highest index written to culture. Writing culture(8) would throw
        ' IndexOutOfRangeException unless the array is declared larger, because this method sizes
        ' only the LISTE_* arrays.
        culture(7) = "que l'histoire européenne de la musique, si elle se développe sur une très longue durée, s'organise en grandes périodes esthétiques"

        ' produire holds indices 0 to 10, with slot 0 empty. All ten real entries begin with "que"
        ' or "à", in the same sentence-ending form as the two lists above.
        produire(0) = ""
        produire(1) = "que la voix participe à la connaissance de son corps"
        produire(2) = "que la qualité du geste vocal repose sur la maîtrise simultanée de plusieurs composantes indispensables à la mobilisation corporelle : posture, respiration, phonation, résonance"
        produire(3) = "à tirer parti du geste vocal pour moduler son expression (timbre, dynamique, phrasé, etc.)"
        produire(4) = "à imiter un modèle puis à l'interpréter"
        produire(5) = "à mémoriser un certain nombre de pièces d'origines variées qui constituent progressivement son répertoire personnel"
        produire(6) = "à écouter sa production pour la corriger et la préciser"
        produire(7) = "à écouter les différentes parties musicales tout en situant son propre rôle"
        produire(8) = "que la maîtrise individuelle dans un cadre collectif n'a de sens que si elle est partagée solidairement"
        produire(9) = "que l'exigence artistique est aussi nécessaire dans l'unisson que dans la polyphonie, dans le chant accompagné qu'a capella"
        ' Index 10 is the highest written to produire, so the array needs an upper bound of at
        ' least 10.
        produire(10) = "à improviser dans les cadres définis et / ou sur des carrures brèves"

        'Compétences VOIX CHANTEE
        voix_competence(0) = ""
        ' Entries are grouped by the text before the first colon: 1 to 6 spoken voice, 7 to 17
        ' sung voice, 18 to 21 instrumental gesture. A new item belongs at the end of its group's
        ' run, which renumbers every later entry.
        voix_competence(1) = "sa voix parlée : en diversifiant les registres utilisés : VOISES"
        ' Entries 1 and 2 have the same text up to their last colon and differ only in the
        ' capitalised word after it. The spoken-voice entries carry two " : " separators, while
        ' the sung-voice and gesture entries carry one. The number of levels in a string therefore
        ' depends on its group.
        voix_competence(2) = "sa voix parlée : en diversifiant les registres utilisés : NON VOISES"
        voix_competence(3) = "sa voix parlée : en variant les paramètres mis en jeu : HAUTEUR, TIMBRE, DUREE"
        voix_competence(4) = "sa voix parlée : en variant les paramètres mis en jeu : DEBIT, INTENSITE"
        voix_competence(5) = "sa voix parlée : en variant les paramètres mis en jeu : DYNAMIQUE"
        voix_competence(6) = "sa voix parlée : en variant les paramètres mis en jeu : ESPACE"

        ' The sung-voice entries run from here to index 17. Each has two levels, the voice type
        ' and then the skill, with no trailing capitalised parameter.
        voix_competence(7) = "sa voix chantée : en respectant les hauteurs du modèle donné ou imposé par le contexte"
        voix_competence(8) = "sa voix chantée : en tenant sa partie (hauteur, dynamique, timbre) dans un contexte polyphonique"
        voix_competence(9) = "sa voix chantée : en s'appuyant sur le contexte harmonique pour corriger son intonation"
        voix_competence(10) = "sa voix chantée : en développant sa tessiture vers l'aigu et le grave"
        voix_competence(11) = "sa voix chantée : en développant et en colorant son timbre"
        voix_competence(12) = "sa voix chantée : en adaptant son timbre à l'homogénéité de celui du groupe"
        voix_competence(13) = "sa voix chantée : en développant une articulation adaptée"
        voix_competence(14) = "sa voix chantée : en phrasant son expression en fonction d'une intension"
        voix_competence(15) = "sa voix chantée : en percevant la structure d'une phrase et en la soulignant"
        voix_competence(16) = "sa voix chantée : en écoutant et coordonnant son geste vocal avec celui des autres"
        voix_competence(17) = "sa voix chantée : en exerçant sa responsabilité vocale individuelle dans un cadre collectif"

        ' The instrumental-gesture group ends at index 21, the highest index in voix_competence.
        ' The array must therefore have an upper bound of at least 21.
        voix_competence(18) = "un geste instrumental complémentaire : en vivant intérieurement la pulsation et le rythme de la musique"
        voix_competence(19) = "un geste instrumental complémentaire : en maîtrisant ses mouvements en fonction d'une intention"
        voix_competence(20) = "un geste instrumental complémentaire : en adaptant son jeu au rôle de l'élément instrumental au sein du projet"
        voix_competence(21) = "un geste instrumental complémentaire : en mesurant l'exigence nécessaire à une production de qualité"

        ' voix_capacite fills indices 1 to 12. Each entry begins with "de" or "d'" and completes a
        ' lead-in phrase, the same way the percevoir entries use "à" and "que".
        voix_capacite(0) = ""
        voix_capacite(1) = "d'imiter un modèle rythmique / mélodique"
        voix_capacite(2) = "de moduler son timbre, sa dynamique"
        voix_capacite(3) = "de moduler son articulation"
        voix_capacite(4) = "de chanter en classe et en petit groupe"
        voix_capacite(5) = "de chanter une partie soliste"
        voix_capacite(6) = "de percevoir, tenir, animer une pulsation"
        voix_capacite(7) = "d'écouter le contexte, le modèle, le résultat"
        voix_capacite(8) = "de proposer l'interprétation d'un modèle"
        voix_capacite(9) = "de chanter de mémoire le répertoire travaillé"
        voix_capacite(10) = "d'inventer un élément musical dans un contexte"
        voix_capacite(11) = "de tenir une partie polyphonique"
        ' Index 12 is the last entry, so the array's upper bound must be at least 12.
        voix_capacite(12) = "de comprendre et maîtriser le geste musical adapté"

        ' styles_competence keeps slot 0 empty and fills indices 1 to 18, so it needs an upper
        ' bound of at least 18.
        styles_competence(0) = ""
        ' The bracketed number is part of the stored text and groups the entries. Entries 1 to 9
        ' carry [ 1 ], 10 to 14 carry [ 2 ], and 15 to 18 carry [ 3 ]. Any entry inserted inside a
        ' group must keep that order, or the groups become split.
        styles_competence(1) = "[ 1 ]  une musique populaire d’une musique savante"
        ' Each group tag is followed by two spaces. The tag plus its spacing, as in "[ 1 ]  ",
        ' takes the same seven characters in every entry.
        styles_competence(2) = "[ 1 ]  une musique sacrée d’une musique profane"
        styles_competence(3) = "[ 1 ]  une musique de circonstance (fête, cérémonie, hommage, commémoration)"
        styles_competence(4) = "[ 1 ]  une musique accompagnant l’image (cinéma, audiovisuel, multimédia)"
        styles_competence(5) = "[ 1 ]  une musique de consommation (publicité sous toutes ses formes)"
        styles_competence(6) = "[ 1 ]  une musique « pure »"
        styles_competence(7) = "[ 1 ]  une musique au service du mouvement et de la scène (danse, ballet)"
        styles_competence(8) = "[ 1 ]  une musique dans différentes interprétations ou arrangements"
        styles_competence(9) = "[ 1 ]  une musique narrative, descriptive"
        ' This is the first entry tagged [ 2 ]. Group [ 1 ] ends at index 9, just above.
        styles_competence(10) = "[ 2 ]  une musique occidentale d’une musique non-occidentale"
        styles_competence(11) = "[ 2 ]  deux styles de musique de régions de France"
        styles_competence(12) = "[ 2 ]  deux styles de musique de différents continents"
        styles_competence(13) = "[ 2 ]  un collage musical et l’origine des cultures ou styles juxtaposés"
        styles_competence(14) = "[ 2 ]  un métissage et l’origine des cultures métissées"
        ' Group [ 3 ] begins here and runs to index 18, the end of the list.
        styles_competence(15) = "[ 3 ]  deux styles de musique de périodes chronologiquement éloignées l’une de l’autre"
        styles_competence(16) = "[ 3 ]  deux styles de musique de périodes chronologiques proches"
        styles_competence(17) = "[ 3 ]  un style de musique caractéristique d’une époque"
        styles_competence(18) = "[ 3 ]  différents styles et différentes époques dans une même œuvre"

        ' styles_vocable fills indices 1 to 24 after the empty slot 0, so it needs an upper bound
        ' of at least 24. Unlike styles_competence, its entries carry no group tag. Only the first
        ' three share a prefix, "Musique religieuse : ".
        styles_vocable(0) = ""
        styles_vocable(1) = "Musique religieuse : chant grégorien"
        styles_vocable(2) = "Musique religieuse : Messe"
        styles_vocable(3) = "Musique religieuse : Messe de Requiem"
        styles_vocable(4) = "Chansons"
        styles_vocable(5) = "Danses"
        styles_vocable(6) = "Suite"
        styles_vocable(7) = "Conate"
        styles_vocable(8) = "Musique de chambre"
        styles_vocable(9) = "Concerto"
        styles_vocable(10) = "Opéra"
        styles_vocable(11) = "Oratorio"
        styles_vocable(12) = "Ballet"
        styles_vocable(13) = "Symphonie"
        styles_vocable(14) = "Lied"
        styles_vocable(15) = "Mélodie"
        styles_vocable(16) = "Poème symphonique"
        styles_vocable(17) = "Musiques savantes et usant de nouveaux matériaux / langages / technologies"
        styles_vocable(18) = "Comédie musicale"
        styles_vocable(19) = "Musiques de film"
        styles_vocable(20) = "Jazz"
        styles_vocable(21) = "Rock"
        styles_vocable(22) = "Musiques actuelles"
        styles_vocable(23) = "Musiques d'autres aires géographiques représentatives"
        ' Index 24 is the last entry. Appending another entry needs a larger array, because this
        ' method does not resize styles_vocable.
        styles_vocable(24) = "Musiques populaires"

        'Compétences DOMAINES
        domaines(0) = ""
        ' Indices 1 to 5 follow the numbers in the domaine_1_* to domaine_5_* array names, so
        ' domaines(k) labels the domaine_k_ lists. Slot 0 stays empty, as in the lists above.
        domaines(1) = "DOMAINE DU TIMBRE ET DE L'ESPACE"
        domaines(2) = "DOMAINE DE LA DYNAMIQUE"
        domaines(3) = "DOMAINE DU TEMPS ET DU RYTHME"
        domaines(4) = "DOMAINE DU SUCCESSIF ET DU SIMULTANE"
        ' domaines stops at 5. The five domain labels line up with the five merged arrays built at
        ' the end of this method: LISTE_A comes from domaine_1_*, and so on through LISTE_E from
        ' domaine_5_*.
        domaines(5) = "DOMAINE DE LA FORME"

        'Compétences DOMAINES >      "Timbre et espace"
        domaine_1_A(0) = "bruit ou musique"
        ' Like every domain sub-list and vocabulary list, domaine_1_A puts a real entry in slot 0.
        ' Its indices therefore run one lower than in the lists that start with an empty slot.
        domaine_1_A(1) = "le Registre, la hauteur"
        ' domaine_1_A fills indices 0 to 6. If the array is declared with 6 as its upper bound,
        ' its Length is 7, the figure the merge below uses to place domaine_1_B.
        domaine_1_A(2) = "l'enveloppe du son : attaque (plus particulièrement), entretien, chute"
        domaine_1_A(3) = "la richesse harmonique (le spectre)"
        domaine_1_A(4) = "la densité sonore (du soliste à la formation choeur et orchestre et à la musique mixte)"
        domaine_1_A(5) = "la qualité de la texture"
        domaine_1_A(6) = "l'unicité ou la pluralité de timbre(s) d'une pièce musicale ou d'un moment de celle-ci"

        ' domaine_1_B fills indices 0 to 5. In LISTE_A its entries follow those of domaine_1_A,
        ' starting at the slot whose index equals domaine_1_A.Length.
        domaine_1_B(0) = "par les techniques et les modes de jeu"
        domaine_1_B(1) = "par superposition des couleurs sonores"
        domaine_1_B(2) = "par fusion de timbres"
        domaine_1_B(3) = "par des effets divers, d'origine mécanique (sourdine) ou électronique et numérique"
        domaine_1_B(4) = "par l'acoustique du lieu de production et de diffusion"
        domaine_1_B(5) = "par la diffusion sur haut-parleurs"

        ' domaine_1_C is the shortest part of domain 1, with indices 0 to 2. Its entries fill the
        ' last slots of LISTE_A.
        domaine_1_C(0) = "en interaction avec les autres composantes, mélodie, rythme, harmonie, dynamique"
        domaine_1_C(1) = "par répartition et organisation temporelle des masses sonores"
        domaine_1_C(2) = "par répartition et organisation spatiales des masses sonores"

        ' The vocabulary lists are not copied into any LISTE_* array in this method. Only the A, B
        ' and C sub-lists are merged. Editing a domaine_k_vocable list therefore leaves the merged
        ' arrays unchanged.
        domaine_1_vocable(0) = "Bruit - Musique"
        domaine_1_vocable(1) = "Timbre"
        domaine_1_vocable(2) = "Enveloppe : attaque / entretien / chute"
        domaine_1_vocable(3) = "Masse sonore"
        domaine_1_vocable(4) = "Registre(s)"
        domaine_1_vocable(5) = "Petite ou grande formation"
        domaine_1_vocable(6) = "Instrument seul, voix seule"
        domaine_1_vocable(7) = "Vocabulaire de l'orchestre"
        domaine_1_vocable(8) = "Vocabulaire du choeur et des voix"
        domaine_1_vocable(9) = "Texture"
        ' The bracketed suffix keeps this label distinct from "Plans sonores [Successif &
        ' simultané]" in domaine_4_vocable. Without it the two entries would be the same string.
        domaine_1_vocable(10) = "Plans sonores [Timbre et espace]"
        domaine_1_vocable(11) = "Modes de jeu"
        domaine_1_vocable(12) = "Sourdine"
        domaine_1_vocable(13) = "Acoustique / de synthèse"
        domaine_1_vocable(14) = "Effets : stéréo, filtrage, réverbération, écho"
        domaine_1_vocable(15) = "Mixage"
        domaine_1_vocable(16) = "Orchestration"
        domaine_1_vocable(17) = "Transcription"
        ' Index 18 is the last entry, so domaine_1_vocable has 19 entries counting slot 0.
        domaine_1_vocable(18) = "Arrangement"

        'Compétences DOMAINES > "Dynamique"
        domaine_2_A(0) = "son brut"
        ' domaine_2_A fills indices 0 to 9. If the array is sized to that range, its Length is 10,
        ' which places domaine_2_B(0) at LISTE_B(10).
        domaine_2_A(1) = "intensités du son et intensité du geste"
        domaine_2_A(2) = "différentes nuances (de pianissimo à fortissimo)"
        domaine_2_A(3) = "évolution progressive de l'intensité (crescendo, decrescendo)"
        domaine_2_A(4) = "intensité stable ou contrastée"
        domaine_2_A(5) = "accentuation"
        domaine_2_A(6) = "diversité des modes de jeu"
        domaine_2_A(7) = "densité du son (de une à plusieurs sources sonores jouant les mêmes sons)"
        domaine_2_A(8) = "potentialité des grandes catégories de formation (instrument seul, combo jazz, orchestre, etc.)"
        domaine_2_A(9) = "musique acoustique ou amplifiée"

        ' domaine_2_B fills indices 0 to 6. These seven entries become LISTE_B(10) to LISTE_B(16),
        ' the end of LISTE_B.
        domaine_2_B(0) = "en compressant le son (processus lié à l'enregistrement / diffusion)"
        domaine_2_B(1) = "par des ruptures ou des évolutions de la dynamique"
        domaine_2_B(2) = "en soulignant les éléments structurant le temps"
        domaine_2_B(3) = "en différenciant les fonctions musicales complémentaires"
        domaine_2_B(4) = "en changeant les modes de jeu"
        domaine_2_B(5) = "en variant l'instrumentation et l'orchestration"
        domaine_2_B(6) = "en jouant sur l'amplification"

        ' domaine_2_vocable fills indices 0 to 16. Like the other vocabulary lists, it stays out
        ' of the LISTE_* merge.
        domaine_2_vocable(0) = "Appareil auditif"
        domaine_2_vocable(1) = "Décibel"
        domaine_2_vocable(2) = "Santé de l'audition"
        domaine_2_vocable(3) = "Intensité"
        domaine_2_vocable(4) = "Nuances (pp / mf / f / ff, etc.)"
        domaine_2_vocable(5) = "Crescendo / decrescendo"
        domaine_2_vocable(6) = "Accent dynamique"
        domaine_2_vocable(7) = "Mode de jeu"
        domaine_2_vocable(8) = "Instrument seul"
        domaine_2_vocable(9) = "Petite formation"
        domaine_2_vocable(10) = "Grande formation"
        domaine_2_vocable(11) = "Contraste dynamique"
        domaine_2_vocable(12) = "Densité (instrumentation / orchestration)"
        domaine_2_vocable(13) = "Musique acoustique"
        domaine_2_vocable(14) = "Musique amplifiée"
        domaine_2_vocable(15) = "Dynamique étendue"
        domaine_2_vocable(16) = "Dynamique compressée"

        'Compétences DOMAINES > "Temps et rythme"
        domaine_3_A(0) = "temps non pulsé - lisse ou temps pulsé - strié"
        ' The entries of domaine_3_A keep their own index in LISTE_C, because domain 3's A part is
        ' copied first and without an offset.
        domaine_3_A(1) = "pulsation"
        domaine_3_A(2) = "tempo"
        domaine_3_A(3) = "durées et densité rythmique"
        domaine_3_A(4) = "accentuations"
        domaine_3_A(5) = "temps forts et faibles, carrure"
        domaine_3_A(6) = "respiration et décalage (anacrouse et syncope)"
        domaine_3_A(7) = "temps binaire et temps ternaire"
        domaine_3_A(8) = "formules rythmiques simples et structurantes"
        ' Slot 9 is the last in domaine_3_A, so entries from domaine_3_B begin at LISTE_C(10).
        domaine_3_A(9) = "gestes musicaux (Unités Sémiotiques Temporelles - UST) : élan, étirement, chute ..."

        ' domaine_3_B fills indices 0 to 6. In LISTE_C they land at 10 to 16, shifted by the
        ' length of domaine_3_A.
        domaine_3_B(0) = "par des ruptures ou des évolutions de tempo"
        domaine_3_B(1) = "par la modification des durées d'un motif structurant"
        domaine_3_B(2) = "par l'accentuation d'éléments de nature mélodique"
        domaine_3_B(3) = "par le décalage des appuis attendus (syncope)"
        domaine_3_B(4) = "par des changements de carrure"
        domaine_3_B(5) = "par la superposition de rythmes complémentaires"
        domaine_3_B(6) = "par la superposition de rythmes de carrures différentes"

        ' domaine_3_C fills indices 0 to 2. These become LISTE_C(17) to LISTE_C(19), the last
        ' three slots.
        domaine_3_C(0) = "par opposition des différents tempi d'une oeuvre"
        domaine_3_C(1) = "par opposition de différentes métriques et carrures"
        domaine_3_C(2) = "par la présentation modulée d'une formule rythmique d'accompagnement"

        ' domaine_3_vocable fills indices 0 to 16, and none of them is merged.
        domaine_3_vocable(0) = "Temps non pulsé - lisse / pulsé - strié"
        domaine_3_vocable(1) = "Pulsation / tempo / BPM (beats per minute)"
        domaine_3_vocable(2) = "Swing, groove"
        domaine_3_vocable(3) = "Adagio, andante, allegro, etc."
        domaine_3_vocable(4) = "Rubato, accelerando, ritenuto, etc."
        domaine_3_vocable(5) = "Durée"
        domaine_3_vocable(6) = "Vocabulaire des durées"
        domaine_3_vocable(7) = "Densité rythmique"
        domaine_3_vocable(8) = "Contrepoint rythmique"
        domaine_3_vocable(9) = "Temps fort / faible"
        domaine_3_vocable(10) = "Carrure - mesure"
        domaine_3_vocable(11) = "Anacrouse"
        domaine_3_vocable(12) = "Syncope"
        domaine_3_vocable(13) = "Temps binaire"
        domaine_3_vocable(14) = "Temps ternaire"
        domaine_3_vocable(15) = "Section rythmique"
        domaine_3_vocable(16) = "Fonction rythmique"

        'Compétences DOMAINES > "Successif et simultané"
        domaine_4_A(0) = "relevant du successif : suite de sons conjoints, suite de sons disjoints, combinaisons"
        ' Entries 0 to 2 share the prefix "relevant du successif : " and entries 3 to 5 share
        ' "relevant du simultané : ". Only this prefix text separates the two halves of
        ' domaine_4_A.
        domaine_4_A(1) = "relevant du successif : répétition d'un motif simple rythmique et / ou mélodique"
        domaine_4_A(2) = "relevant du successif : caractère suspensif ou conclusif d'une ligne mélodique"
        'C'est la notion de forme qui permet de définir la manière dont se constituent ces unités musicales.
        domaine_4_A(3) = "relevant du simultané : accords, agrégats, clusters"
        ' Index 5 is the last in domaine_4_A, so domaine_4_B starts at LISTE_D(6).
        domaine_4_A(4) = "relevant du simultané : plans sonores et fonctions musicales"
        domaine_4_A(5) = "relevant du simultané : polyphonie, polyrythmie, hétérophonie"

        ' domaine_4_B fills indices 0 to 6. In LISTE_D they land at 6 to 12.
        domaine_4_B(0) = "par récurrence simple d'un motif (ostinato, basse obstinée, etc.)"
        domaine_4_B(1) = "par récurrence variée d'un motif (variations)"
        domaine_4_B(2) = "par imitation"
        domaine_4_B(3) = "par accumulation"
        domaine_4_B(4) = "par développement"
        domaine_4_B(5) = "par association de fonctions (ligne mélodique principale et accompagnement, etc.)"
        domaine_4_B(6) = "par montage, par mixage (tuilage, fondu enchaîné, etc."

        ' domaine_4_C fills indices 0 to 5. In LISTE_D they land at 13 to 18, closing the list.
        domaine_4_C(0) = "par le travail thématique"
        ' The trailing space is part of this stored value. A comparison against the same words
        ' without that space would not match.
        domaine_4_C(1) = "par des tenstions et détentes harmoniques "
        domaine_4_C(2) = "par des cadences"
        domaine_4_C(3) = "par l'organisation tonale, atonale, modale"
        domaine_4_C(4) = "par des superpositions (doublures diverses)"
        domaine_4_C(5) = "par des ponctuations de diverses natures"

        ' domaine_4_vocable fills indices 0 to 23, the longest of the five vocabulary lists. It
        ' needs an upper bound of at least 23.
        domaine_4_vocable(0) = "Sons conjoints - disjoints"
        domaine_4_vocable(1) = "Intervalle"
        domaine_4_vocable(2) = "Mélodie - contrechant"
        domaine_4_vocable(3) = "Motif structurant"
        ' Thème, Variation and Développement appear in both domaine_4_vocable and
        ' domaine_5_vocable. The [Successif & simultané] and [Forme] suffixes keep each pair of
        ' strings different.
        domaine_4_vocable(4) = "Thème [Successif & simultané]"
        domaine_4_vocable(5) = "Couleur modale"
        domaine_4_vocable(6) = "Ponctuation"
        domaine_4_vocable(7) = "Caractère suspensif / conclusif"
        domaine_4_vocable(8) = "Tension / détente"
        domaine_4_vocable(9) = "Cadence"
        domaine_4_vocable(10) = "Plans sonores [Successif & simultané]"
        domaine_4_vocable(11) = "Fonctions musicales"
        domaine_4_vocable(12) = "Monodie / polyphonie"
        domaine_4_vocable(13) = "Hétérophonie"
        domaine_4_vocable(14) = "Polyrythmie"
        domaine_4_vocable(15) = "Ostinato - basse obstinée"
        domaine_4_vocable(16) = "Variation [Successif & simultané]"
        domaine_4_vocable(17) = "Imitation - canon - fugue"
        domaine_4_vocable(18) = "Contrepoint"
        domaine_4_vocable(19) = "Développement [Successif & simultané]"
        domaine_4_vocable(20) = "Accord"
        domaine_4_vocable(21) = "Agrégat, cluster"
        domaine_4_vocable(22) = "Montage, mixage"
        domaine_4_vocable(23) = "Fondu, tuilage"

        'Compétences DOMAINES > "Forme"
        domaine_5_A(0) = "alternance de continuités et de ruptures"
        ' domaine_5_A fills indices 0 to 3, the shortest A part of any domain. Entries from
        ' domaine_5_B therefore start at LISTE_E(4).
        domaine_5_A(1) = "ruptures de différentes natures (mélodique, rythmique, harmonique, dynamique, de timbre, etc.)"
        domaine_5_A(2) = "progressions par paliers (relevant des hauteurs, de la dynamique, du timbre, de l'espace, etc.)"
        domaine_5_A(3) = "marqueurs récurrents (relatifs à la dynamique, au rythme, à la mélodie, au timbre, à l'espace, à l'harmonie)"

        ' domaine_5_B fills indices 0 to 9 and lands at LISTE_E(4) to LISTE_E(13). Entries 0 to 2
        ' share "en installant un ordre par", entries 3 to 5 share "en installant des relations
        ' de", and entries 6 to 9 share "en organisant des traitements de".
        domaine_5_B(0) = "en installant un ordre par parties"
        domaine_5_B(1) = "en installant un ordre par thèmes"
        domaine_5_B(2) = "en installant un ordre par motifs"
        domaine_5_B(3) = "en installant des relations d'identité"
        domaine_5_B(4) = "en installant des relations de ressemblance"
        domaine_5_B(5) = "en installant des relations de différences"
        domaine_5_B(6) = "en organisant des traitements de répétition"
        domaine_5_B(7) = "en organisant des traitements de citation"
        domaine_5_B(8) = "en organisant des traitements de variation"
        domaine_5_B(9) = "en organisant des traitements de développement"

        ' domaine_5_C fills indices 0 to 4, which become LISTE_E(14) to LISTE_E(18).
        domaine_5_C(0) = "par addition (forme strophique, forme à couplets et refrain)"
        domaine_5_C(1) = "par répétition différée (ABA, rondo, etc.)"
        domaine_5_C(2) = "par variation (sur basse obstinée, sur thème, sur grille harmonique"
        domaine_5_C(3) = "par aléas (forme ouverte, improvisation)"
        domaine_5_C(4) = "par argument extra-musical (musique à programme)"

        ' domaine_5_vocable fills indices 0 to 18. The [Forme] suffixes appear only on entries 1,
        ' 7 and 8, the ones whose words also occur in domaine_4_vocable.
        domaine_5_vocable(0) = "Motif"
        domaine_5_vocable(1) = "Thème [Forme]"
        domaine_5_vocable(2) = "Partie"
        domaine_5_vocable(3) = "Mouvement"
        domaine_5_vocable(4) = "Basse obstinée"
        domaine_5_vocable(5) = "Répétition - boucle - sample"
        domaine_5_vocable(6) = "Citation"
        domaine_5_vocable(7) = "Variation [Forme]"
        domaine_5_vocable(8) = "Développement [Forme]"
        domaine_5_vocable(9) = "Grille"
        domaine_5_vocable(10) = "Forme strophique et à couplets / refrain"
        domaine_5_vocable(11) = "Forme rondo"
        domaine_5_vocable(12) = "Forme à thème(s)"
        domaine_5_vocable(13) = "Forme ABA"
        domaine_5_vocable(14) = "Forme thème et variations"
        domaine_5_vocable(15) = "Forme dialoguée"
        domaine_5_vocable(16) = "Forme par argument (programme)"
        domaine_5_vocable(17) = "Forme continue (libre)"
        domaine_5_vocable(18) = "Forme ouverte"

        'Compétences SOCLE
        socle(0) = ""
        ' The leading digit is part of the text and numbers the group. Groups 1 to 7 run in order
        ' across indices 1 to 26, and items of one group stay contiguous.
        socle(1) = "1- Maîtrise de la langue française : Lire"
        ' socle keeps slot 0 empty and fills indices 1 to 26, so it needs an upper bound of at
        ' least 26. Group 1 holds entries 1 to 3.
        socle(2) = "1- Maîtrise de la langue française : Ecrire"
        socle(3) = "1- Maîtrise de la langue française : Dire"
        ' Group 2 runs from index 4 to index 8.
        socle(4) = "2- Pratique d'une langue vivante étrangère : Réagir et dialoguer"
        socle(5) = "2- Pratique d'une langue vivante étrangère : Ecouter et comprendre"
        socle(6) = "2- Pratique d'une langue vivante étrangère : Parler en continue"
        socle(7) = "2- Pratique d'une langue vivante étrangère : Lire"
        socle(8) = "2- Pratique d'une langue vivante étrangère : Ecrire"
        ' Group 3 runs from index 9 to index 12. Its long group name is repeated in full before
        ' the " : " in each of the four entries.
        socle(9) = "3- Principaux éléments de mathématiques et culture scientifique et technologique : Pratiquer une démarche scientifique et technologique, résoudre des problèmes"
        socle(10) = "3- Principaux éléments de mathématiques et culture scientifique et technologique : Savoir utiliser des connaissances et des compétences mathématiques"
        socle(11) = "3- Principaux éléments de mathématiques et culture scientifique et technologique : Savoir utiliser des connaissances dans divers domaines scientiques"
        socle(12) = "3- Principaux éléments de mathématiques et culture scientifique et technologique : Environnement et développement durable"
        ' Group 4 runs from index 13 to index 17.
        socle(13) = "4- Maîtrise des techniques usuelles de l'information et de la communication : S'approprier un environnement informatique de travail"
        socle(14) = "4- Maîtrise des techniques usuelles de l'information et de la communication : Adopter une attitude responsable"
        socle(15) = "4- Maîtrise des techniques usuelles de l'information et de la communication : Créer, produire, traiter, exploiter des données"
        socle(16) = "4- Maîtrise des techniques usuelles de l'information et de la communication : S'informer, se documenter"
        socle(17) = "4- Maîtrise des techniques usuelles de l'information et de la communication : Communiquer, échanger"
        ' Group 5 runs from index 18 to index 21.
        socle(18) = "5- Culture humaniste : Avoir des connaissances et des repères"
        socle(19) = "5- Culture humaniste : Situer dans le temps, l'espace, les civilisations"
        socle(20) = "5- Culture humaniste : Lire et pratiquer différents langages"
        socle(21) = "5- Culture humaniste : Faire preuve de sensibilité, d'esprit critique, de curiosité"
        ' Group 6 holds indices 22 and 23, and group 7 holds indices 24 to 26, the end of the
        ' list.
        socle(22) = "6- Compétences sociales et civiques : Connaître les principes et fondements de la vie civique et sociale"
        socle(23) = "6- Compétences sociales et civiques : Avoir un comportement responsable"
        socle(24) = "7- Autonomie et initiative : Etre acteur de son parcours de formation et d'orientation"
        socle(25) = "7- Autonomie et initiative : Etre capable de mobiliser ses ressources intellectuelles et physiques dans diverses situations"
        socle(26) = "7- Autonomie et initiative : Faire preuve d'initiative"

        ' b2i fills indices 1 to 29, the highest index written to any array in this method. The
        ' array must have an upper bound of at least 29.
        b2i(0) = ""
        ' The leading digit numbers the group. Groups 1 to 5 run in order across indices 1 to 29.
        b2i(1) = "1- Utiliser son espace de travail : Savoir s'identifier sur un réseau ou un site et mettre fin à cette identification"
        ' Group 1 runs from index 1 to index 6. Group 2 follows, from index 7 to index 13.
        b2i(2) = "1- Utiliser son espace de travail : Savoir accéder aux logiciels et documents disponibles à partir de son espace de travail"
        b2i(3) = "1- Utiliser son espace de travail : Savoir organiser ses espaces de stockage"
        b2i(4) = "1- Utiliser son espace de travail : Savoir lire les propriétés d'un fichier : nom, format, taille, date de création et de dernière modification"
        b2i(5) = "1- Utiliser son espace de travail : Savoir paramétrer l'impression (prévisualisation, quantité, partie de documents ...)"
        b2i(6) = "1- Utiliser son espace de travail : Savoir faire un autre choix que celui proposé par défaut (lieu d'enregistrement, format, imprimante ...)"
        b2i(7) = "2- Etre un utilisateur averti des règles et des usages : Connaître les droits et devoirs indiqués dans la charte d'usage des TIC et la procédure d'alerte de mon établissement"
        b2i(8) = "2- Etre un utilisateur averti des règles et des usages : Protéger sa vie privée en ne donnant sur internet des renseignements qu'avec l'accord de son responsable légal"
        b2i(9) = "2- Etre un utilisateur averti des règles et des usages : Lors d'une utilisation ou d'une transmission de documents, je vérifie que j'en ai le droit"
        b2i(10) = "2- Etre un utilisateur averti des règles et des usages : S'interroger sur les résultats des traitements informatique (calcul, représentation graphique, correcteur ..."
        b2i(11) = "2- Etre un utilisateur averti des règles et des usages : Appliquer les règles de prudence contre les risques de malveillance (virus, spam, ...)"
        b2i(12) = "2- Etre un utilisateur averti des règles et des usages : Sécuriser ses données (gestion des mots de passe, fermeture de session, sauvegarde ..."
        b2i(13) = "2- Etre un utilisateur averti des règles et des usages : Mettre ses compétences informatiques au serive d'une production collective"
        ' Group 3 runs from index 14 to index 20.
        b2i(14) = "3- Composer un document numérique : Savoir modifier la mise en forme des caractères et des paragraphes, paginer automatiquement"
        b2i(15) = "3- Composer un document numérique : Savoir utiliser l'outil de recherche et de remplacement dans un document"
        b2i(16) = "3- Composer un document numérique : Savoir regrouper dans un même document plusieurs éléments (texte, image, tableau, son, graphique, video ...)"
        b2i(17) = "3- Composer un document numérique : Savoir créer, modifier une feuille de calcul, insérer une formule"
        b2i(18) = "3- Composer un document numérique : Savoir réaliser un graphique de type donné"
        b2i(19) = "3- Composer un document numérique : Savoir utiliser un outil de simulation (ou de modélisation) en étant conscient de ses limites"
        b2i(20) = "3- Composer un document numérique : Savoir traiter un fichier image ou son à l'aide d'un logiciel dédié notamment pour modifier des propriétés élémentaires"
        ' Group 4 runs from index 21 to index 25. Entries 21 and 24 end with a space that is kept
        ' as part of the value.
        b2i(21) = "4- Chercher et sélectionner des informations pertinentes : Rechercher des références de documents à l'aide du logiciel documentaire présent au CDI "
        b2i(22) = "4- Chercher et sélectionner des informations pertinentes : Utiliser les fonctions principales d'un logiciel de navigation web (paramétrage, gestion des favoris, affichage, impression)"
        b2i(23) = "4- Chercher et sélectionner des informations pertinentes : Utiliser les fonctions principales d'un outil de recherche sur le web (moteur de recherche, annuaire ...)"
        b2i(24) = "4- Chercher et sélectionner des informations pertinentes : Relever des éléments permettant de connaître l'origine de l'information (auteur, date, source ...) "
        b2i(25) = "4- Chercher et sélectionner des informations pertinentes : Sélectionner des résultats lors d'une recherche (et donner des arguments permettant de justifier mon choix"
        ' Group 5 runs from index 26 to index 29, the last entry of b2i.
        b2i(26) = "5- Communiquer, échanger et publier : Lorsque j'envoie ou je publie des informations, je réfléchis aux lecteurs possibles en fonction de l'outil utilisé"
        b2i(27) = "5- Communiquer, échanger et publier : Savoir ouvrir et enregistrer un fichier joint à un message ou à une publication"
        b2i(28) = "5- Communiquer, échanger et publier : Savoir envoyer ou publier un message avec un fichier joint"
        b2i(29) = "5- Communiquer, échanger et publier : Savoir utiliser un carnet d'adresses ou un annuaire pour choisir un destinataire"

        ' hda keeps slot 0 empty and fills indices 1 to 18, so it needs an upper bound of at least
        ' 18.
        hda(0) = ""
        ' Six themes of three entries each fill indices 1 to 18 in consecutive blocks. The theme
        ' name in « » is repeated as text in every entry of its block.
        hda(1) = "« Arts, créations, cultures » : L’œuvre d’art et la genèse des cultures"
        hda(2) = "« Arts, créations, cultures » : L’œuvre d’art, la création et les traditions (populaires, régionales)"
        hda(3) = "« Arts, créations, cultures » : L’œuvre d’art et ses formes populaires et savantes"

        hda(4) = "« Arts, espace, temps » : L’œuvre d’art et l’évocation du temps et de l’espace"
        hda(5) = "« Arts, espace, temps » : L’œuvre d’art et les grandes figures culturelles du temps et de l’espace"
        hda(6) = "« Arts, espace, temps » : L’œuvre d’art et la place du corps et de l’homme dans le monde et la nature"

        hda(7) = "« Arts, Etats et pouvoir » : L’œuvre d’art et le pouvoir"
        hda(8) = "« Arts, Etats et pouvoir » : L’œuvre d’art et l’Etat"
        hda(9) = "« Arts, Etats et pouvoir » : L’œuvre d’art et la mémoire"

        hda(10) = "« Arts, mythes et religions » : L’œuvre d’art et le mythe"
        hda(11) = "« Arts, mythes et religions » : L’œuvre d’art et le sacré"
        hda(12) = "« Arts, mythes et religions » : L’œuvre d’art et les grandes figures de l’inspiration artistique en Occident"

        ' In this block the theme name begins with lowercase "arts", while the other five blocks
        ' begin with "Arts". A case-sensitive comparison of the « » prefixes would treat this
        ' block apart from the rest.
        hda(13) = "« arts, techniques, expressions » : L’œuvre d’art et l’influence des techniques"
        hda(14) = "« arts, techniques, expressions » : L’œuvre d’art et la technique, source d’inspiration"
        hda(15) = "« arts, techniques, expressions » : L’œuvre d’art et la prouesse technique"

        hda(16) = "« Arts, ruptures, continuités » : L’œuvre d’art et la tradition"
        hda(17) = "« Arts, ruptures, continuités » : L’œuvre d’art et sa composition"
        hda(18) = "« Arts, ruptures, continuités » : L’œuvre d’art et le dialogue des arts"

        projet_musical(0) = ""
        ' Three families, each named before the dash: 1 to 4 chanson, 5 to 9 répertoire savant, 10
        ' and 11 créations. The entries ending in "Autre" close their family's run.
        projet_musical(1) = "DOMAINE DE LA CHANSON - Chanson actuelle"
        ' projet_musical keeps slot 0 empty and fills indices 1 to 11, so it needs an upper bound
        ' of at least 11.
        projet_musical(2) = "DOMAINE DE LA CHANSON - Chanson du patrimoine récent"
        projet_musical(3) = "DOMAINE DE LA CHANSON - Chanson du patrimoine ancien"
        projet_musical(4) = "DOMAINE DE LA CHANSON - Chanson du patrimoine non occidental"

        projet_musical(5) = "REPERTOIRE SAVANT - Air d'opéra ou d'opérette"
        projet_musical(6) = "REPERTOIRE SAVANT - Air de comédie musicale"
        projet_musical(7) = "REPERTOIRE SAVANT - Mélodie & Lied"
        projet_musical(8) = "REPERTOIRE SAVANT - Air sacré"
        ' Index 9 closes the "REPERTOIRE SAVANT" family, which runs from index 5 to index 9.
        projet_musical(9) = "REPERTOIRE SAVANT - Autre"

        projet_musical(10) = "CREATIONS - Création de chanson"
        ' Index 11 ends both the "CREATIONS" family and the list.
        projet_musical(11) = "CREATIONS - Autre création"

        ' This list, aire_d_influence and periode_esthetique have no empty slot, so their first
        ' entry sits at index 0.
        continent(0) = "AFRIQUE"
        ' continent fills indices 0 to 4, five entries in all, so it needs an upper bound of at
        ' least 4.
        continent(1) = "AMERIQUES"
        continent(2) = "ASIE"
        continent(3) = "EUROPE"
        continent(4) = "OCEANIE"

        ' Entries are ordered by continent in the same sequence as continent(0) to continent(4),
        ' and each starts with that continent's name in capitals. No code links the two arrays, so
        ' the match holds only through this order and text.
        aire_d_influence(0) = "AFRIQUE saharo-sahélienne (arabo-méditéranéenne)"
        ' Indices 0 to 6 form the AFRIQUE block. The blank lines between assignments are layout
        ' only and do not change any index.
        aire_d_influence(1) = "AFRIQUE saharo-sahélienne de l'Est (Toubous)"
        aire_d_influence(2) = "AFRIQUE saharo-sahélienne centrale (Touaregs)"
        aire_d_influence(3) = "AFRIQUE saharo-sahélienne de l'ouest (Maures)"

        aire_d_influence(4) = "AFRIQUE sub-saharienne intertropicale"
        aire_d_influence(5) = "AFRIQUE sub-saharienne équatoriale"

        aire_d_influence(6) = "AFRIQUE du sud"

        ' Indices 7 to 11 form the American block. Their text starts with "AMERIQUE", while
        ' continent(1) is "AMERIQUES", so a prefix match on the full continent name would miss
        ' these entries.
        aire_d_influence(7) = "AMERIQUE du nord (francophone)"
        aire_d_influence(8) = "AMERIQUE du nord"

        aire_d_influence(9) = "AMERIQUE centrale et latine"
        aire_d_influence(10) = "AMERIQUE centrale (caribéenne)"

        aire_d_influence(11) = "AMERIQUE du sud"

        ' Indices 12 to 17 form the ASIE block.
        aire_d_influence(12) = "ASIE extrême-orientale"
        aire_d_influence(13) = "ASIE du sud-est (thaï-khmer)"

        aire_d_influence(14) = "ASIE du sud-est maritime (malayo-indonésienne)"

        aire_d_influence(15) = "ASIE du sud (indienne)"
        aire_d_influence(16) = "ASIE centrale (iranienne)"
        aire_d_influence(17) = "ASIE de l'ouest (turco-arabe)"

        ' Indices 18 to 22 form the EUROPE block.
        aire_d_influence(18) = "EUROPE méditerranéenne"
        aire_d_influence(19) = "EUROPE occidentale"

        aire_d_influence(20) = "EUROPE centrale"
        aire_d_influence(21) = "EUROPE septentrionale"
        aire_d_influence(22) = "EUROPE orientale"

        ' OCEANIE has a single entry at index 23, the last one, so aire_d_influence needs an upper
        ' bound of at least 23.
        aire_d_influence(23) = "OCEANIE"

        ' The periods run in chronological order from index 0 to index 6.
        periode_esthetique(0) = "Antiquité"
        ' periode_esthetique fills indices 0 to 6, so it needs an upper bound of at least 6.
        periode_esthetique(1) = "Moyen-Âge"
        periode_esthetique(2) = "Renaissance"
        periode_esthetique(3) = "Baroque"
        periode_esthetique(4) = "Classique"
        periode_esthetique(5) = "Romantique"
        periode_esthetique(6) = "XXe et XXIe siècles"

        ' regroupe toutes les listes de compétences
        ReDim LISTE_A(domaine_1_A.Length + domaine_1_B.Length + domaine_1_C.Length - 1)
        ' ReDim without Preserve creates a new array and drops any earlier contents, so each call
        ' rebuilds the merged lists from scratch. The ReDim argument is an upper bound, which is
        ' why each sum ends in minus one. For example, 10 + 7 - 1 gives 16, and an upper bound of
        ' 16 makes 17 slots, one for each entry.
        ReDim LISTE_B(domaine_2_A.Length + domaine_2_B.Length - 1)
        ' Length counts an array's declared slots, not the entries assigned above. If a sub-list
        ' is declared larger than the range it fills, its unset slots hold Nothing, are copied
        ' into the merged list, and shift every later part. Each sub-list must also exist, because
        ' reading .Length on Nothing throws NullReferenceException.
        ReDim LISTE_C(domaine_3_A.Length + domaine_3_B.Length + domaine_3_C.Length - 1)
        ' With 6, 7 and 6 entries, the sum is 19 and the upper bound is 18. If all three parts
        ' were empty, the upper bound would be -1, giving a zero-length array whose fill loop runs
        ' no iterations.
        ReDim LISTE_D(domaine_4_A.Length + domaine_4_B.Length + domaine_4_C.Length - 1)
        ' With 4, 10 and 5 entries, the sum is 19, so the upper bound is 18.
        ReDim LISTE_E(domaine_5_A.Length + domaine_5_B.Length + domaine_5_C.Length - 1)

        ' compteur is read only as the start value of the LISTE_A loop, and nothing in this method
        ' changes it.
        Dim compteur As Integer = 0

        ' Copies A, then B, then C, in that order. compteur is 0 here, so this loop starts at the
        ' beginning of LISTE_A like the others. A position in LISTE_A depends on the lengths of
        ' the parts before it: inserting one entry into domaine_1_A moves every B and C item one
        ' place further along.
        For i As Integer = compteur To LISTE_A.Length - 1
            ' LISTE_A's length is exactly the sum of the three parts, so each i falls into exactly
            ' one branch. The index computed in the Else branch also stays below
            ' domaine_1_C.Length.
            If (i < domaine_1_A.Length) Then
                ' Indices below the length of domaine_1_A copy straight across. With 7 entries,
                ' LISTE_A(0) to LISTE_A(6) equal domaine_1_A(0) to domaine_1_A(6).
                LISTE_A(i) = domaine_1_A(i)
            ElseIf ((i - domaine_1_A.Length) < domaine_1_B.Length) Then
                ' Subtracting the length of A turns i into an index inside domaine_1_B. With A at
                ' 7 and B at 6, i = 7 maps to domaine_1_B(0) and i = 12 maps to domaine_1_B(5).
                LISTE_A(i) = domaine_1_B(i - domaine_1_A.Length)
            Else
                ' Past A and B, the offset is both lengths added together. With 7 and 6, i = 13
                ' maps to domaine_1_C(0), and i = 15, the last slot, maps to domaine_1_C(2).
                LISTE_A(i) = domaine_1_C(i - (domaine_1_A.Length + domaine_1_B.Length))
            End If
        Next

        ' Domain 2 has only A and B parts, so LISTE_B is sized from those two and there is no
        ' branch for a third part. With the 10 and 7 entries set above, LISTE_B has 17 slots and i
        ' = 10 maps to domaine_2_B(0).
        For i As Integer = 0 To LISTE_B.Length - 1
            ' This is the same first-branch test as for LISTE_A: indices below domaine_2_A.Length
            ' copy across unchanged.
            If (i < domaine_2_A.Length) Then
                ' With 10 entries in domaine_2_A, LISTE_B(0) to LISTE_B(9) receive domaine_2_A(0)
                ' to domaine_2_A(9).
                LISTE_B(i) = domaine_2_A(i)
            ElseIf ((i - domaine_2_A.Length) < domaine_2_B.Length) Then
                ' LISTE_B has exactly as many slots as A and B together. The ElseIf test therefore
                ' holds for every i from domaine_2_A.Length up, and no slot is left unset. For
                ' example, i = 16 maps to domaine_2_B(6).
                LISTE_B(i) = domaine_2_B(i - domaine_2_A.Length)
            End If
        Next

        ' This uses the same three-part layout as LISTE_A. With 10, 7 and 3 entries, domaine_3_B
        ' starts at index 10 and domaine_3_C at index 17, for 20 slots.
        For i As Integer = 0 To LISTE_C.Length - 1
            ' The A entries keep their own index in LISTE_C.
            If (i < domaine_3_A.Length) Then
                ' With 10 entries, LISTE_C(0) to LISTE_C(9) equal domaine_3_A(0) to
                ' domaine_3_A(9).
                LISTE_C(i) = domaine_3_A(i)
            ElseIf ((i - domaine_3_A.Length) < domaine_3_B.Length) Then
                ' With A at 10, i = 10 maps to domaine_3_B(0) and i = 16 maps to domaine_3_B(6).
                LISTE_C(i) = domaine_3_B(i - domaine_3_A.Length)
            Else
                ' The offset is 10 + 7 = 17, so i = 17 maps to domaine_3_C(0) and i = 19 maps to
                ' domaine_3_C(2).
                LISTE_C(i) = domaine_3_C(i - (domaine_3_A.Length + domaine_3_B.Length))
            End If
        Next

        ' With 6, 7 and 6 entries, domaine_4_B starts at index 6 and domaine_4_C at index 13, for
        ' 19 slots.
        For i As Integer = 0 To LISTE_D.Length - 1
            ' With domaine_4_A at 6 entries, this branch handles i from 0 to 5.
            If (i < domaine_4_A.Length) Then
                ' For example, i = 5 copies domaine_4_A(5), the last "relevant du simultané"
                ' entry.
                LISTE_D(i) = domaine_4_A(i)
            ElseIf ((i - domaine_4_A.Length) < domaine_4_B.Length) Then
                ' i = 6 maps to domaine_4_B(0), and i = 12 maps to domaine_4_B(6), the last B
                ' entry.
                LISTE_D(i) = domaine_4_B(i - domaine_4_A.Length)
            Else
                ' The offset is 6 + 7 = 13, so i = 13 maps to domaine_4_C(0) and i = 18 maps to
                ' domaine_4_C(5).
                LISTE_D(i) = domaine_4_C(i - (domaine_4_A.Length + domaine_4_B.Length))
            End If
        Next

        ' With 4, 10 and 5 entries, domaine_5_B starts at index 4 and domaine_5_C at index 14, for
        ' 19 slots.
        For i As Integer = 0 To LISTE_E.Length - 1
            ' Domain 5 has the shortest A part, so only i from 0 to 3 take this branch.
            If (i < domaine_5_A.Length) Then
                ' LISTE_E(0) to LISTE_E(3) equal domaine_5_A(0) to domaine_5_A(3).
                LISTE_E(i) = domaine_5_A(i)
            ElseIf ((i - domaine_5_A.Length) < domaine_5_B.Length) Then
                ' With A at 4, i = 4 maps to domaine_5_B(0) and i = 13 maps to domaine_5_B(9).
                LISTE_E(i) = domaine_5_B(i - domaine_5_A.Length)
            Else
                ' The offset is 4 + 10 = 14, so i = 14 maps to domaine_5_C(0) and i = 18, the last
                ' slot, maps to domaine_5_C(4).
                LISTE_E(i) = domaine_5_C(i - (domaine_5_A.Length + domaine_5_B.Length))
            End If
        Next


    End Sub

End Class
