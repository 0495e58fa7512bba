-- Sample reference data for WELVITIA (our own text), built into welvitia.sdf with the sqlite3 tool.
-- Tables carry the names libERG and the typed dataset select from; guide_number_cd and the
-- distance columns are text, as the code reads them; tih, water and chemwar are NULL where not set.
BEGIN;
CREATE TABLE vw01_orange_page (guide_number_cd TEXT, guide_page_name_txt TEXT, category_txt TEXT,
 sub_category_txt TEXT, detail_group_txt TEXT, detail_txt TEXT, bullet_ind INTEGER, footnote_cd TEXT,
 bold_ind INTEGER, language_cd TEXT, rownum INTEGER);
CREATE TABLE vw02_tih_page (dangerous_good_id INTEGER, dangerous_good_name_txt TEXT, guide_number_cd TEXT,
 un_number INTEGER, chemical_symbol TEXT, language_cd TEXT, sort_order_num INTEGER, polymerization_ind INTEGER);
CREATE TABLE vw03_yellow_page (un_number INTEGER, guide_number_cd TEXT, polymerization_ind INTEGER,
 dangerous_good_name_txt TEXT, language_cd TEXT, tih TEXT, water TEXT, chemwar TEXT, sort_order_num INTEGER,
 dangerous_good_id INTEGER, dangerous_good_name_txt_no_accent TEXT);
CREATE TABLE vw05_water_reactive_materials (tih_guide_cd TEXT, un_number INTEGER, guide_number_cd TEXT,
 dangerous_good_name_txt TEXT, dangerous_good_name_txt_no_accent TEXT, sort_order_num INTEGER, language_cd TEXT,
 chemical_symbol TEXT, priority_order_num INTEGER, tih_gas_produced INTEGER, dangerous_good_id INTEGER,
 polymerization_ind INTEGER);
CREATE TABLE vw06_tiiapad (dangerous_good_id INTEGER, language_cd TEXT, dangerous_good_name_txt TEXT,
 dangerous_good_name_txt_no_accent TEXT, un_number INTEGER, circumstance_type_cd TEXT, circumstance_type_txt TEXT,
 guide_number_cd TEXT, polymerization_ind INTEGER, simetric TEXT, spdmetric TEXT, spnmetric TEXT, limetric TEXT,
 lpdmetric TEXT, lpnmetric TEXT, siimperial TEXT, spdimperial TEXT, spnimperial TEXT, liimperial TEXT,
 lpdimperial TEXT, lpnimperial TEXT, simetricunit TEXT, spdmetricunit TEXT, spnmetricunit TEXT, limetricunit TEXT,
 lpdmetricunit TEXT, lpnmetricunit TEXT, siimperialunit TEXT, spdimperialunit TEXT, spnimperialunit TEXT,
 liimperialunit TEXT, lpdimperialunit TEXT, lpnimperialunit TEXT, sort_order_num INTEGER);
CREATE TABLE vw07_footnote (footnote_cd TEXT, guide_number_cd TEXT, language_cd TEXT, footnote_txt TEXT);
CREATE TABLE table3 (dangerous_good_id INTEGER, language_cd TEXT, dangerous_good_name_txt TEXT,
 dangerous_good_name_txt_no_accent TEXT, un_number INTEGER, circumstance_type_cd TEXT, circumstance_type_txt TEXT,
 guide_number_cd TEXT, polymerization_ind INTEGER, transport_container TEXT, fidmetric TEXT, fidimperial TEXT,
 pdlmetric TEXT, pdlimperial TEXT, pdmmetric TEXT, pdmimperial TEXT, pdhmetric TEXT, pdhimperial TEXT,
 pnlmetric TEXT, pnlimperial TEXT, pnmmetric TEXT, pnmimperial TEXT, pnhmetric TEXT, pnhimperial TEXT,
 sort_order_num INTEGER);
CREATE TABLE images (image_id INTEGER, image_file_name TEXT, image_size_large_x INTEGER, image_size_large_y INTEGER,
 image_size_small_x INTEGER, image_size_small_y INTEGER, image_display_panel INTEGER, image_panel_x INTEGER,
 image_panel_y INTEGER, guide_number_cd TEXT, language_specific TEXT);

-- Guide pages 111 to 174: the same thirteen sentences for every guide, the first from the guide's
-- kind, the third from its qualifier, the evacuation line replaced on the TIH guides.
CREATE TEMP TABLE kind (k INTEGER, language_cd TEXT, title TEXT, fire TEXT);
INSERT INTO kind VALUES
(0,'ENG','Mixed or unknown cargo','The contents may be unknown; treat the load as the most dangerous material it could hold.'),
(0,'FRA','Chargement mixte ou inconnu','Le contenu peut être inconnu; traiter le chargement comme la matière la plus dangereuse qu''il pourrait contenir.'),
(0,'SPA','Carga mixta o desconocida','El contenido puede ser desconocido; trate la carga como el material más peligroso que podría contener.'),
(1,'ENG','Explosive articles','May explode when heated, struck or exposed to sparks.'),
(1,'FRA','Objets explosifs','Peut exploser sous l''effet de la chaleur, d''un choc ou d''étincelles.'),
(1,'SPA','Artículos explosivos','Puede explotar por calor, golpes o chispas.'),
(2,'ENG','Flammable gases','Ignites easily; vapours may travel to a source of ignition and flash back.'),
(2,'FRA','Gaz inflammables','S''enflamme facilement; les vapeurs peuvent atteindre une source d''allumage et provoquer un retour de flamme.'),
(2,'SPA','Gases inflamables','Se enciende fácilmente; los vapores pueden llegar a una fuente de ignición y regresar en llamas.'),
(3,'ENG','Toxic gases','Some of these gases burn, and all of them are poisonous when breathed in.'),
(3,'FRA','Gaz toxiques','Certains de ces gaz brûlent et tous sont toxiques par inhalation.'),
(3,'SPA','Gases tóxicos','Algunos de estos gases arden y todos son venenosos si se inhalan.'),
(4,'ENG','Flammable liquids','Highly flammable: vapours form explosive mixtures with air.'),
(4,'FRA','Liquides inflammables','Très inflammable: les vapeurs forment des mélanges explosifs avec l''air.'),
(4,'SPA','Líquidos inflamables','Muy inflamable: los vapores forman mezclas explosivas con el aire.'),
(5,'ENG','Flammable solids','Burns quickly and may re-ignite after the fire is put out.'),
(5,'FRA','Solides inflammables','Brûle rapidement et peut se rallumer après l''extinction.'),
(5,'SPA','Sólidos inflamables','Arde rápidamente y puede volver a encenderse después de apagado el fuego.'),
(6,'ENG','Water-reactive substances','Reacts with water and may release flammable or toxic gases.'),
(6,'FRA','Matières hydroréactives','Réagit avec l''eau et peut dégager des gaz inflammables ou toxiques.'),
(6,'SPA','Sustancias que reaccionan con el agua','Reacciona con el agua y puede liberar gases inflamables o tóxicos.'),
(7,'ENG','Oxidizing substances','Does not burn itself but makes other materials burn more strongly.'),
(7,'FRA','Matières comburantes','Ne brûle pas en soi mais active la combustion des autres matières.'),
(7,'SPA','Sustancias comburentes','No arde por sí mismo pero hace que otros materiales ardan con más fuerza.'),
(8,'ENG','Organic peroxides','May decompose explosively when warmed or contaminated.'),
(8,'FRA','Peroxydes organiques','Peut se décomposer de façon explosive s''il est chauffé ou contaminé.'),
(8,'SPA','Peróxidos orgánicos','Puede descomponerse de forma explosiva si se calienta o se contamina.'),
(9,'ENG','Toxic liquids','May burn, giving off irritating or poisonous fumes.'),
(9,'FRA','Liquides toxiques','Peut brûler en dégageant des fumées irritantes ou toxiques.'),
(9,'SPA','Líquidos tóxicos','Puede arder desprendiendo humos irritantes o venenosos.'),
(10,'ENG','Toxic solids','Combustible; dust may form an explosive cloud in air.'),
(10,'FRA','Solides toxiques','Combustible; la poussière peut former un nuage explosif dans l''air.'),
(10,'SPA','Sólidos tóxicos','Combustible; el polvo puede formar una nube explosiva en el aire.'),
(11,'ENG','Corrosive liquids','Contact with metals may release flammable hydrogen gas.'),
(11,'FRA','Liquides corrosifs','Le contact avec les métaux peut dégager de l''hydrogène inflammable.'),
(11,'SPA','Líquidos corrosivos','El contacto con metales puede liberar hidrógeno inflamable.'),
(12,'ENG','Corrosive solids','Some of these solids react with moisture and give off heat.'),
(12,'FRA','Solides corrosifs','Certains de ces solides réagissent à l''humidité en dégageant de la chaleur.'),
(12,'SPA','Sólidos corrosivos','Algunos de estos sólidos reaccionan con la humedad y desprenden calor.'),
(13,'ENG','Radioactive materials','Packages are built to withstand fire; a damaged package may still release radioactive material.'),
(13,'FRA','Matières radioactives','Les colis sont conçus pour résister au feu; un colis endommagé peut tout de même libérer des matières radioactives.'),
(13,'SPA','Materiales radiactivos','Los bultos resisten el fuego; aun así, un bulto dañado puede liberar material radiactivo.'),
(14,'ENG','Cryogenic liquids','Very cold liquid; containers may rupture when warmed.'),
(14,'FRA','Liquides cryogéniques','Liquide très froid; les contenants peuvent éclater en se réchauffant.'),
(14,'SPA','Líquidos criogénicos','Líquido muy frío; los recipientes pueden romperse al calentarse.'),
(15,'ENG','Miscellaneous goods','Some of these goods may burn but do not ignite readily.'),
(15,'FRA','Marchandises diverses','Certaines de ces marchandises peuvent brûler mais ne s''enflamment pas facilement.'),
(15,'SPA','Mercancías diversas','Algunas de estas mercancías pueden arder pero no se encienden fácilmente.');
CREATE TEMP TABLE qual (q INTEGER, language_cd TEXT, suffix TEXT, health TEXT);
INSERT INTO qual VALUES
(0,'ENG','','Contact may irritate the skin and eyes.'),
(0,'FRA','','Le contact peut irriter la peau et les yeux.'),
(0,'SPA','','El contacto puede irritar la piel y los ojos.'),
(1,'ENG',' - with toxic vapours','Breathing the vapours may be harmful or fatal.'),
(1,'FRA',' - à vapeurs toxiques','L''inhalation des vapeurs peut être nocive ou mortelle.'),
(1,'SPA',' - con vapores tóxicos','Respirar los vapores puede ser nocivo o mortal.'),
(2,'ENG',' - with corrosive effects','Causes burns to the skin and eyes.'),
(2,'FRA',' - à effets corrosifs','Provoque des brûlures de la peau et des yeux.'),
(2,'SPA',' - con efectos corrosivos','Causa quemaduras en la piel y los ojos.'),
(3,'ENG',' - that may react violently','Fumes from a violent reaction may harm the lungs.'),
(3,'FRA',' - pouvant réagir violemment','Les fumées d''une réaction violente peuvent endommager les poumons.'),
(3,'SPA',' - que pueden reaccionar violentamente','Los humos de una reacción violenta pueden dañar los pulmones.');
CREATE TEMP TABLE sent (ord INTEGER, language_cd TEXT, category_txt TEXT, sub_category_txt TEXT,
 detail_group_txt TEXT, detail_txt TEXT, bullet_ind INTEGER, bold_ind INTEGER);
INSERT INTO sent VALUES
(1,'ENG','POTENTIAL HAZARDS','FIRE OR EXPLOSION','-1',NULL,1,0),
(1,'FRA','DANGERS POTENTIELS','INCENDIE OU EXPLOSION','-1',NULL,1,0),
(1,'SPA','PELIGROS POTENCIALES','INCENDIO O EXPLOSIÓN','-1',NULL,1,0),
(2,'ENG','POTENTIAL HAZARDS','FIRE OR EXPLOSION','-1','Containers may burst when heated for a long time.',1,0),
(2,'FRA','DANGERS POTENTIELS','INCENDIE OU EXPLOSION','-1','Les contenants peuvent éclater s''ils sont chauffés longtemps.',1,0),
(2,'SPA','PELIGROS POTENCIALES','INCENDIO O EXPLOSIÓN','-1','Los recipientes pueden reventar si se calientan durante mucho tiempo.',1,0),
(3,'ENG','POTENTIAL HAZARDS','HEALTH','-1',NULL,1,0),
(3,'FRA','DANGERS POTENTIELS','SANTÉ','-1',NULL,1,0),
(3,'SPA','PELIGROS POTENCIALES','SALUD','-1',NULL,1,0),
(4,'ENG','POTENTIAL HAZARDS','HEALTH','-1','Water used on the fire may carry the material into drains.',1,0),
(4,'FRA','DANGERS POTENTIELS','SANTÉ','-1','L''eau d''extinction peut entraîner la matière dans les égouts.',1,0),
(4,'SPA','PELIGROS POTENCIALES','SALUD','-1','El agua usada contra el fuego puede arrastrar el material a los desagües.',1,0),
(5,'ENG','PUBLIC SAFETY','-1','-1','CALL the emergency number on the shipping paper first.',0,1),
(5,'FRA','SÉCURITÉ PUBLIQUE','-1','-1','APPELER d''abord le numéro d''urgence inscrit sur le document d''expédition.',0,1),
(5,'SPA','SEGURIDAD PÚBLICA','-1','-1','LLAME primero al número de emergencia del documento de embarque.',0,1),
(6,'ENG','PUBLIC SAFETY','-1','-1','Keep people who are not needed away and stay upwind.',1,0),
(6,'FRA','SÉCURITÉ PUBLIQUE','-1','-1','Éloigner les personnes inutiles et rester dos au vent.',1,0),
(6,'SPA','SEGURIDAD PÚBLICA','-1','-1','Mantenga alejadas a las personas no necesarias y permanezca con el viento a la espalda.',1,0),
(7,'ENG','PUBLIC SAFETY','PROTECTIVE CLOTHING','-1','Wear positive pressure self-contained breathing apparatus (SCBA).',1,0),
(7,'FRA','SÉCURITÉ PUBLIQUE','VÊTEMENTS DE PROTECTION','-1','Porter un appareil de protection respiratoire autonome (APRA) à pression positive.',1,0),
(7,'SPA','SEGURIDAD PÚBLICA','ROPA PROTECTORA','-1','Use un equipo de respiración autónomo (ERA) de presión positiva.',1,0),
(8,'ENG','PUBLIC SAFETY','EVACUATION','Spill','Think about a first downwind evacuation of at least 100 metres.',1,0),
(8,'FRA','SÉCURITÉ PUBLIQUE','ÉVACUATION','Déversement','Envisager une évacuation initiale sous le vent d''au moins 100 mètres.',1,0),
(8,'SPA','SEGURIDAD PÚBLICA','EVACUACIÓN','Derrame','Considere una evacuación inicial a favor del viento de al menos 100 metros.',1,0),
(9,'ENG','EMERGENCY RESPONSE','FIRE','Small fire','Dry chemical, CO<sub>2</sub> or water spray.',1,0),
(9,'FRA','INTERVENTION D''URGENCE','INCENDIE','Petit incendie','Poudre chimique, CO<sub>2</sub> ou eau pulvérisée.',1,0),
(9,'SPA','RESPUESTA DE EMERGENCIA','INCENDIO','Incendio pequeño','Polvo químico seco, CO<sub>2</sub> o agua pulverizada.',1,0),
(10,'ENG','EMERGENCY RESPONSE','FIRE','Large fire','Fight the fire from as far away as possible.',1,1),
(10,'FRA','INTERVENTION D''URGENCE','INCENDIE','Incendie important','Combattre l''incendie le plus loin possible.',1,1),
(10,'SPA','RESPUESTA DE EMERGENCIA','INCENDIO','Incendio grande','Combata el incendio desde la mayor distancia posible.',1,1),
(11,'ENG','EMERGENCY RESPONSE','SPILL OR LEAK','-1','Stop the leak only if it can be done <b>without risk</b>.',1,0),
(11,'FRA','INTERVENTION D''URGENCE','DÉVERSEMENT OU FUITE','-1','Arrêter la fuite seulement si cela peut se faire <b>sans risque</b>.',1,0),
(11,'SPA','RESPUESTA DE EMERGENCIA','DERRAME O FUGA','-1','Detenga la fuga solo si puede hacerlo <b>sin riesgo</b>.',1,0),
(12,'ENG','EMERGENCY RESPONSE','FIRST AID','-1','Move the victim to fresh air and call emergency medical services.',1,0),
(12,'FRA','INTERVENTION D''URGENCE','PREMIERS SOINS','-1','Transporter la victime à l''air frais et appeler les services médicaux d''urgence.',1,0),
(12,'SPA','RESPUESTA DE EMERGENCIA','PRIMEROS AUXILIOS','-1','Traslade a la víctima al aire fresco y llame a los servicios médicos de emergencia.',1,0),
(13,'ENG','EMERGENCY RESPONSE','FIRST AID','-1','Make sure medical staff know which material is involved.',0,0),
(13,'FRA','INTERVENTION D''URGENCE','PREMIERS SOINS','-1','S''assurer que le personnel médical connaît la matière en cause.',0,0),
(13,'SPA','RESPUESTA DE EMERGENCIA','PRIMEROS AUXILIOS','-1','Asegúrese de que el personal médico sepa de qué material se trata.',0,0);
CREATE TEMP TABLE evac (n INTEGER, language_cd TEXT, detail_txt TEXT);
INSERT INTO evac VALUES
(123,'ENG','For highlighted materials: see Table 1 - Initial Isolation and Protective Action Distances.'),
(123,'FRA','Pour les matières surlignées: voir le Tableau 1 - Distances d''isolation initiale et d''activités de protection.'),
(123,'SPA','Para los materiales resaltados: vea la Tabla 1 - Distancias de Aislamiento Inicial y Acción Protectora.'),
(124,'ENG','For highlighted materials: see Table 1 - Initial Isolation and Protective Action Distances.'),
(124,'FRA','Pour les matières surlignées: voir le Tableau 1 - Distances d''isolation initiale et d''activités de protection.'),
(124,'SPA','Para los materiales resaltados: vea la Tabla 1 - Distancias de Aislamiento Inicial y Acción Protectora.'),
(125,'ENG','For highlighted materials: see Table 1 - Initial Isolation and Protective Action Distances.'),
(125,'FRA','Pour les matières surlignées: voir le Tableau 1 - Distances d''isolation initiale et d''activités de protection.'),
(125,'SPA','Para los materiales resaltados: vea la Tabla 1 - Distancias de Aislamiento Inicial y Acción Protectora.'),
(126,'ENG','For highlighted materials: see Table 1 - Initial Isolation and Protective Action Distances.'),
(126,'FRA','Pour les matières surlignées: voir le Tableau 1 - Distances d''isolation initiale et d''activités de protection.'),
(126,'SPA','Para los materiales resaltados: vea la Tabla 1 - Distancias de Aislamiento Inicial y Acción Protectora.'),
(138,'ENG','For highlighted materials: see Table 1 - Initial Isolation and Protective Action Distances.'),
(138,'FRA','Pour les matières surlignées: voir le Tableau 1 - Distances d''isolation initiale et d''activités de protection.'),
(138,'SPA','Para los materiales resaltados: vea la Tabla 1 - Distancias de Aislamiento Inicial y Acción Protectora.'),
(153,'ENG','See Table 1 - Initial Isolation and Protective Action Distances.'),
(153,'FRA','Voir le Tableau 1 - Distances d''isolation initiale et d''activités de protection.'),
(153,'SPA','Vea la Tabla 1 - Distancias de Aislamiento Inicial y Acción Protectora.');
WITH RECURSIVE g(n) AS (SELECT 111 UNION ALL SELECT n + 1 FROM g WHERE n < 174)
INSERT INTO vw01_orange_page
SELECT g.n, k.title || q.suffix, s.category_txt, s.sub_category_txt, s.detail_group_txt,
 CASE s.ord WHEN 1 THEN k.fire WHEN 3 THEN q.health WHEN 8 THEN coalesce(e.detail_txt, s.detail_txt) ELSE s.detail_txt END,
 s.bullet_ind, CASE WHEN g.n = 116 AND s.ord = 10 THEN '1' END, s.bold_ind, s.language_cd,
 (g.n - 111) * 100 + s.ord
FROM g JOIN sent s
 JOIN kind k ON k.k = (g.n - 111) / 4 AND k.language_cd = s.language_cd
 JOIN qual q ON q.q = (g.n - 111) % 4 AND q.language_cd = s.language_cd
 LEFT JOIN evac e ON e.n = g.n AND e.language_cd = s.language_cd
ORDER BY s.language_cd, g.n, s.ord;
INSERT INTO vw07_footnote VALUES
('1','116','ENG','* If the fire reaches the cargo, stop fighting it and withdraw at least 800 metres.'),
('1','116','FRA','* Si l''incendie atteint le chargement, cesser la lutte et se retirer à au moins 800 mètres.'),
('1','116','SPA','* Si el fuego alcanza la carga, deje de combatirlo y retírese al menos 800 metros.');

-- Materials (blue and yellow pages). tih 0 or 2: TIH; water 1: water-reactive; chemwar 3: chemical
-- weapon; polymerization_ind 1: P; un_number -1: no ID number; 5501 stands in two guides.
INSERT INTO vw03_yellow_page VALUES
(5401,'128',1,'Acryvine, stabilized','ENG',NULL,NULL,NULL,1,7,'Acryvine, stabilized'),
(5101,'123',0,'Arzonite gas','ENG','0',NULL,NULL,2,1,'Arzonite gas'),
(5601,'116',0,'Blasting caps, sample type','ENG',NULL,NULL,NULL,3,12,'Blasting caps, sample type'),
(5102,'124',0,'Chlorovane, compressed','ENG','0',NULL,NULL,4,2,'Chlorovane, compressed'),
(5201,'138',0,'Dralium hydride','ENG','2','1',NULL,5,4,'Dralium hydride'),
(5501,'128',0,'Fluxol, liquid','ENG',NULL,NULL,NULL,6,9,'Fluxol, liquid'),
(5501,'133',0,'Fluxol, solid','ENG',NULL,NULL,NULL,7,10,'Fluxol, solid'),
(5901,'168',0,'Frostane, refrigerated liquid','ENG',NULL,NULL,NULL,8,15,'Frostane, refrigerated liquid'),
(5502,'129',0,'Miner''s lamp oil','ENG',NULL,NULL,NULL,9,11,'Miner''s lamp oil'),
(5301,'153',0,'Nervex','ENG','0',NULL,'3',10,6,'Nervex'),
(5202,'138',0,'Pyrolin metal, powder','ENG',NULL,'1',NULL,11,5,'Pyrolin metal, powder'),
(5801,'163',0,'Radiant tracer capsule','ENG',NULL,NULL,NULL,12,14,'Radiant tracer capsule'),
(5701,'171',0,'Sample article, miscellaneous','ENG',NULL,NULL,NULL,13,13,'Sample article, miscellaneous'),
(5103,'125',0,'Sulfaxine','ENG','0',NULL,NULL,14,3,'Sulfaxine'),
(-1,'111',0,'Unmarked sample cargo','ENG',NULL,NULL,NULL,15,8,'Unmarked sample cargo'),
(5401,'128',1,'Acryvine stabilisée','FRA',NULL,NULL,NULL,1,7,'Acryvine stabilisee'),
(5701,'171',0,'Article échantillon, divers','FRA',NULL,NULL,NULL,2,13,'Article echantillon, divers'),
(5801,'163',0,'Capsule traceuse radiante','FRA',NULL,NULL,NULL,3,14,'Capsule traceuse radiante'),
(-1,'111',0,'Chargement d''échantillons non marqué','FRA',NULL,NULL,NULL,4,8,'Chargement d''echantillons non marque'),
(5102,'124',0,'Chlorovane comprimé','FRA','0',NULL,NULL,5,2,'Chlorovane comprime'),
(5601,'116',0,'Détonateurs, type échantillon','FRA',NULL,NULL,NULL,6,12,'Detonateurs, type echantillon'),
(5501,'128',0,'Fluxol liquide','FRA',NULL,NULL,NULL,7,9,'Fluxol liquide'),
(5501,'133',0,'Fluxol solide','FRA',NULL,NULL,NULL,8,10,'Fluxol solide'),
(5901,'168',0,'Frostane, liquide réfrigéré','FRA',NULL,NULL,NULL,9,15,'Frostane, liquide refrigere'),
(5101,'123',0,'Gaz arzonite','FRA','0',NULL,NULL,10,1,'Gaz arzonite'),
(5502,'129',0,'Huile d''éclairage de mineur','FRA',NULL,NULL,NULL,11,11,'Huile d''eclairage de mineur'),
(5201,'138',0,'Hydrure de dralium','FRA','2','1',NULL,12,4,'Hydrure de dralium'),
(5301,'153',0,'Nervex','FRA','0',NULL,'3',13,6,'Nervex'),
(5202,'138',0,'Pyroline métallique en poudre','FRA',NULL,'1',NULL,14,5,'Pyroline metallique en poudre'),
(5103,'125',0,'Sulfaxine','FRA','0',NULL,NULL,15,3,'Sulfaxine'),
(5502,'129',0,'Aceite para lámpara de minero','SPA',NULL,NULL,NULL,1,11,'Aceite para lampara de minero'),
(5401,'128',1,'Acrivina estabilizada','SPA',NULL,NULL,NULL,2,7,'Acrivina estabilizada'),
(5701,'171',0,'Artículo de muestra, diverso','SPA',NULL,NULL,NULL,3,13,'Articulo de muestra, diverso'),
(5801,'163',0,'Cápsula trazadora radiante','SPA',NULL,NULL,NULL,4,14,'Capsula trazadora radiante'),
(-1,'111',0,'Carga de muestras sin marcar','SPA',NULL,NULL,NULL,5,8,'Carga de muestras sin marcar'),
(5102,'124',0,'Clorovano comprimido','SPA','0',NULL,NULL,6,2,'Clorovano comprimido'),
(5601,'116',0,'Detonadores, tipo muestra','SPA',NULL,NULL,NULL,7,12,'Detonadores, tipo muestra'),
(5501,'128',0,'Fluxol líquido','SPA',NULL,NULL,NULL,8,9,'Fluxol liquido'),
(5501,'133',0,'Fluxol sólido','SPA',NULL,NULL,NULL,9,10,'Fluxol solido'),
(5901,'168',0,'Frostano, líquido refrigerado','SPA',NULL,NULL,NULL,10,15,'Frostano, liquido refrigerado'),
(5101,'123',0,'Gas arzonita','SPA','0',NULL,NULL,11,1,'Gas arzonita'),
(5201,'138',0,'Hidruro de dralio','SPA','2','1',NULL,12,4,'Hidruro de dralio'),
(5301,'153',0,'Nérvex','SPA','0',NULL,'3',13,6,'Nervex'),
(5202,'138',0,'Pirolina metálica en polvo','SPA',NULL,'1',NULL,14,5,'Pirolina metalica en polvo'),
(5103,'125',0,'Sulfaxina','SPA','0',NULL,NULL,15,3,'Sulfaxina');
INSERT INTO vw02_tih_page VALUES
(1,'Arzonite gas','123',5101,'AzH3','ENG',1,0),
(2,'Chlorovane, compressed','124',5102,'ClV','ENG',2,0),
(3,'Sulfaxine','125',5103,'SxO2','ENG',3,0),
(1,'Gaz arzonite','123',5101,'AzH3','FRA',1,0),
(2,'Chlorovane comprimé','124',5102,'ClV','FRA',2,0),
(3,'Sulfaxine','125',5103,'SxO2','FRA',3,0),
(1,'Gas arzonita','123',5101,'AzH3','SPA',1,0),
(2,'Clorovano comprimido','124',5102,'ClV','SPA',2,0),
(3,'Sulfaxina','125',5103,'SxO2','SPA',3,0);

-- Table 1 (TIIPAD): one row for each circumstance: 0 at all times, 1 spilled in water, 2 spilled on
-- land, 3 used as a weapon.
INSERT INTO vw06_tiiapad VALUES
(1,'ENG','Arzonite gas','Arzonite gas',5101,'0','at all times','123',0,'60','0.4','1.5','300','2.1','5.6','200','0.3','1.0','1000','1.3','3.5','m','km','km','m','km','km','FEET','MILES','MILES','FEET','MILES','MILES',1),
(2,'ENG','Chlorovane, compressed','Chlorovane, compressed',5102,'0','at all times','124',0,'100','0.6','2.3','600','3.8','11.0+','300','0.4','1.4','2000','2.4','7.0+','m','km','km','m','km','km','FEET','MILES','MILES','FEET','MILES','MILES',2),
(3,'ENG','Sulfaxine','Sulfaxine',5103,'0','at all times','125',0,'30','0.1','0.4','150','0.9','2.5','100','0.1','0.3','500','0.6','1.6','m','km','km','m','km','km','FEET','MILES','MILES','FEET','MILES','MILES',3),
(4,'ENG','Dralium hydride','Dralium hydride',5201,'1','When spilled in water','138',0,'60','0.3','1.2','400','1.8','4.9','200','0.2','0.8','1300','1.1','3.1','m','km','km','m','km','km','FEET','MILES','MILES','FEET','MILES','MILES',4),
(4,'ENG','Dralium hydride','Dralium hydride',5201,'2','When spilled on land','138',0,'30','0.1','0.2','100','0.5','1.1','100','0.1','0.1','300','0.3','0.7','m','km','km','m','km','km','FEET','MILES','MILES','FEET','MILES','MILES',5),
(5,'ENG','Pyrolin metal, powder','Pyrolin metal, powder',5202,'1','When spilled in water','138',0,'30','0.1','0.5','200','1.0','3.2','100','0.1','0.3','600','0.6','2.0','m','km','km','m','km','km','FEET','MILES','MILES','FEET','MILES','MILES',6),
(6,'ENG','Nervex','Nervex',5301,'0','at all times','153',0,'30','0.1','0.3','100','0.4','0.8','100','0.1','0.2','300','0.3','0.5','m','km','km','m','km','km','FEET','MILES','MILES','FEET','MILES','MILES',7),
(6,'ENG','Nervex','Nervex',5301,'3','When used as a weapon','153',0,'150','1.2','2.9','1000','6.5','9.4','500','0.8','1.8','1','4.0','5.8','m','km','km','m','km','km','FEET','MILES','MILES','MILE','MILES','MILES',8),
(1,'FRA','Gaz arzonite','Gaz arzonite',5101,'0','en tout temps','123',0,'60','0.4','1.5','300','2.1','5.6','200','0.3','1.0','1000','1.3','3.5','m','km','km','m','km','km','FEET','MILES','MILES','FEET','MILES','MILES',1),
(2,'FRA','Chlorovane comprimé','Chlorovane comprime',5102,'0','en tout temps','124',0,'100','0.6','2.3','600','3.8','11.0+','300','0.4','1.4','2000','2.4','7.0+','m','km','km','m','km','km','FEET','MILES','MILES','FEET','MILES','MILES',2),
(3,'FRA','Sulfaxine','Sulfaxine',5103,'0','en tout temps','125',0,'30','0.1','0.4','150','0.9','2.5','100','0.1','0.3','500','0.6','1.6','m','km','km','m','km','km','FEET','MILES','MILES','FEET','MILES','MILES',3),
(4,'FRA','Hydrure de dralium','Hydrure de dralium',5201,'1','Déversé dans l''eau','138',0,'60','0.3','1.2','400','1.8','4.9','200','0.2','0.8','1300','1.1','3.1','m','km','km','m','km','km','FEET','MILES','MILES','FEET','MILES','MILES',4),
(4,'FRA','Hydrure de dralium','Hydrure de dralium',5201,'2','Déversé sur le sol','138',0,'30','0.1','0.2','100','0.5','1.1','100','0.1','0.1','300','0.3','0.7','m','km','km','m','km','km','FEET','MILES','MILES','FEET','MILES','MILES',5),
(5,'FRA','Pyroline métallique en poudre','Pyroline metallique en poudre',5202,'1','Déversé dans l''eau','138',0,'30','0.1','0.5','200','1.0','3.2','100','0.1','0.3','600','0.6','2.0','m','km','km','m','km','km','FEET','MILES','MILES','FEET','MILES','MILES',6),
(6,'FRA','Nervex','Nervex',5301,'0','en tout temps','153',0,'30','0.1','0.3','100','0.4','0.8','100','0.1','0.2','300','0.3','0.5','m','km','km','m','km','km','FEET','MILES','MILES','FEET','MILES','MILES',7),
(6,'FRA','Nervex','Nervex',5301,'3','Utilisé comme arme','153',0,'150','1.2','2.9','1000','6.5','9.4','500','0.8','1.8','1','4.0','5.8','m','km','km','m','km','km','FEET','MILES','MILES','MILE','MILES','MILES',8),
(1,'SPA','Gas arzonita','Gas arzonita',5101,'0','Spanish - at all times','123',0,'60','0.4','1.5','300','2.1','5.6','200','0.3','1.0','1000','1.3','3.5','m','km','km','m','km','km','FEET','MILES','MILES','FEET','MILES','MILES',1),
(2,'SPA','Clorovano comprimido','Clorovano comprimido',5102,'0','Spanish - at all times','124',0,'100','0.6','2.3','600','3.8','11.0+','300','0.4','1.4','2000','2.4','7.0+','m','km','km','m','km','km','FEET','MILES','MILES','FEET','MILES','MILES',2),
(3,'SPA','Sulfaxina','Sulfaxina',5103,'0','Spanish - at all times','125',0,'30','0.1','0.4','150','0.9','2.5','100','0.1','0.3','500','0.6','1.6','m','km','km','m','km','km','FEET','MILES','MILES','FEET','MILES','MILES',3),
(4,'SPA','Hidruro de dralio','Hidruro de dralio',5201,'1','Derramado en agua','138',0,'60','0.3','1.2','400','1.8','4.9','200','0.2','0.8','1300','1.1','3.1','m','km','km','m','km','km','FEET','MILES','MILES','FEET','MILES','MILES',4),
(4,'SPA','Hidruro de dralio','Hidruro de dralio',5201,'2','Derramado en tierra','138',0,'30','0.1','0.2','100','0.5','1.1','100','0.1','0.1','300','0.3','0.7','m','km','km','m','km','km','FEET','MILES','MILES','FEET','MILES','MILES',5),
(5,'SPA','Pirolina metálica en polvo','Pirolina metalica en polvo',5202,'1','Derramado en agua','138',0,'30','0.1','0.5','200','1.0','3.2','100','0.1','0.3','600','0.6','2.0','m','km','km','m','km','km','FEET','MILES','MILES','FEET','MILES','MILES',6),
(6,'SPA','Nérvex','Nervex',5301,'0','Spanish - at all times','153',0,'30','0.1','0.3','100','0.4','0.8','100','0.1','0.2','300','0.3','0.5','m','km','km','m','km','km','FEET','MILES','MILES','FEET','MILES','MILES',7),
(6,'SPA','Nérvex','Nervex',5301,'3','Usado como arma','153',0,'150','1.2','2.9','1000','6.5','9.4','500','0.8','1.8','1','4.0','5.8','m','km','km','m','km','km','FEET','MILES','MILES','MILE','MILES','MILES',8);

-- Table 2: one row for each gas a water-reactive material gives off; each gas is a material too.
INSERT INTO vw05_water_reactive_materials VALUES
('124',5201,'138','Dralium hydride','Dralium hydride',1,'ENG','ClV',1,2,4,0),
('125',5201,'138','Dralium hydride','Dralium hydride',2,'ENG','SxO2',2,3,4,0),
('123',5202,'138','Pyrolin metal, powder','Pyrolin metal, powder',3,'ENG','AzH3',3,1,5,0),
('124',5201,'138','Hydrure de dralium','Hydrure de dralium',1,'FRA','ClV',1,2,4,0),
('125',5201,'138','Hydrure de dralium','Hydrure de dralium',2,'FRA','SxO2',2,3,4,0),
('123',5202,'138','Pyroline métallique en poudre','Pyroline metallique en poudre',3,'FRA','AzH3',3,1,5,0),
('124',5201,'138','Hidruro de dralio','Hidruro de dralio',1,'SPA','ClV',1,2,4,0),
('125',5201,'138','Hidruro de dralio','Hidruro de dralio',2,'SPA','SxO2',2,3,4,0),
('123',5202,'138','Pirolina metálica en polvo','Pirolina metalica en polvo',3,'SPA','AzH3',3,1,5,0);

-- Table 3: large spill distances by container (day and night; low, moderate and high wind).
INSERT INTO table3 VALUES
(1,'ENG','Arzonite gas','Arzonite gas',5101,'0','at all times','123',0,'Rail tank car','600','2000','5.2','3.2','3.1','1.9','2.4','1.5','9.8','6.1','6.1','3.8','4.0','2.5',1),
(1,'ENG','Arzonite gas','Arzonite gas',5101,'0','at all times','123',0,'Highway tank truck or trailer','400','1300','3.4','2.1','2.0','1.2','1.6','1.0','7.0','4.3','4.2','2.6','2.9','1.8',2),
(1,'ENG','Arzonite gas','Arzonite gas',5101,'0','at all times','123',0,'Multiple small cylinders or single ton cylinder','150','500','1.1','0.7','0.7','0.4','0.5','0.3','2.6','1.6','1.5','0.9','1.0','0.6',3),
(2,'ENG','Chlorovane, compressed','Chlorovane, compressed',5102,'0','at all times','124',0,'Rail tank car','1000','3000','11.0+','7.0+','7.4','4.6','5.0','3.1','11.0+','7.0+','11.0+','7.0+','8.2','5.1',4),
(2,'ENG','Chlorovane, compressed','Chlorovane, compressed',5102,'0','at all times','124',0,'Highway tank truck or trailer','800','2500','8.1','5.0','5.2','3.2','3.9','2.4','11.0+','7.0+','8.8','5.5','6.3','3.9',5),
(2,'ENG','Chlorovane, compressed','Chlorovane, compressed',5102,'0','at all times','124',0,'Multiple small cylinders or single ton cylinder','300','1000','2.4','1.5','1.3','0.8','1.0','0.6','5.5','3.4','3.0','1.9','2.0','1.2',6),
(1,'FRA','Gaz arzonite','Gaz arzonite',5101,'0','en tout temps','123',0,'Wagon-citerne','600','2000','5.2','3.2','3.1','1.9','2.4','1.5','9.8','6.1','6.1','3.8','4.0','2.5',1),
(1,'FRA','Gaz arzonite','Gaz arzonite',5101,'0','en tout temps','123',0,'Camion-citerne ou remorque-citerne','400','1300','3.4','2.1','2.0','1.2','1.6','1.0','7.0','4.3','4.2','2.6','2.9','1.8',2),
(1,'FRA','Gaz arzonite','Gaz arzonite',5101,'0','en tout temps','123',0,'Plusieurs petites bouteilles ou une bouteille d''une tonne','150','500','1.1','0.7','0.7','0.4','0.5','0.3','2.6','1.6','1.5','0.9','1.0','0.6',3),
(2,'FRA','Chlorovane comprimé','Chlorovane comprime',5102,'0','en tout temps','124',0,'Wagon-citerne','1000','3000','11.0+','7.0+','7.4','4.6','5.0','3.1','11.0+','7.0+','11.0+','7.0+','8.2','5.1',4),
(2,'FRA','Chlorovane comprimé','Chlorovane comprime',5102,'0','en tout temps','124',0,'Camion-citerne ou remorque-citerne','800','2500','8.1','5.0','5.2','3.2','3.9','2.4','11.0+','7.0+','8.8','5.5','6.3','3.9',5),
(2,'FRA','Chlorovane comprimé','Chlorovane comprime',5102,'0','en tout temps','124',0,'Plusieurs petites bouteilles ou une bouteille d''une tonne','300','1000','2.4','1.5','1.3','0.8','1.0','0.6','5.5','3.4','3.0','1.9','2.0','1.2',6),
(1,'SPA','Gas arzonita','Gas arzonita',5101,'0','Spanish - at all times','123',0,'Carro tanque de ferrocarril','600','2000','5.2','3.2','3.1','1.9','2.4','1.5','9.8','6.1','6.1','3.8','4.0','2.5',1),
(1,'SPA','Gas arzonita','Gas arzonita',5101,'0','Spanish - at all times','123',0,'Camión cisterna o remolque','400','1300','3.4','2.1','2.0','1.2','1.6','1.0','7.0','4.3','4.2','2.6','2.9','1.8',2),
(1,'SPA','Gas arzonita','Gas arzonita',5101,'0','Spanish - at all times','123',0,'Varios cilindros pequeños o un cilindro de una tonelada','150','500','1.1','0.7','0.7','0.4','0.5','0.3','2.6','1.6','1.5','0.9','1.0','0.6',3),
(2,'SPA','Clorovano comprimido','Clorovano comprimido',5102,'0','Spanish - at all times','124',0,'Carro tanque de ferrocarril','1000','3000','11.0+','7.0+','7.4','4.6','5.0','3.1','11.0+','7.0+','11.0+','7.0+','8.2','5.1',4),
(2,'SPA','Clorovano comprimido','Clorovano comprimido',5102,'0','Spanish - at all times','124',0,'Camión cisterna o remolque','800','2500','8.1','5.0','5.2','3.2','3.9','2.4','11.0+','7.0+','8.8','5.5','6.3','3.9',5),
(2,'SPA','Clorovano comprimido','Clorovano comprimido',5102,'0','Spanish - at all times','124',0,'Varios cilindros pequeños o un cilindro de una tonelada','300','1000','2.4','1.5','1.3','0.8','1.0','0.6','5.5','3.4','3.0','1.9','2.0','1.2',6);

-- Pictures on the placard (1, 2), rail car (3, 5) and road trailer (4, 6, 7) panels; guide -99: none.
INSERT INTO images VALUES
(1,'placard_flammable.gif',200,200,100,100,1,20,70,'128','no'),
(2,'placard_toxic.gif',200,200,100,100,1,130,70,'123','no'),
(3,'placard_corrosive.gif',200,200,100,100,1,240,70,'154','no'),
(4,'placard_dangerous.gif',200,200,100,100,2,20,70,'111','yes'),
(5,'placard_explosive.gif',200,200,100,100,2,130,70,'116','no'),
(6,'railcar_tank.gif',440,140,250,80,3,10,240,'-99','yes'),
(7,'trailer_tank.gif',440,140,250,80,4,10,240,'-99','yes'),
(8,'railcar_hopper.gif',440,140,250,80,5,10,25,'-99','no'),
(9,'trailer_dry.gif',440,140,250,80,6,10,50,'-99','no'),
(10,'trailer_cryogenic.gif',440,140,250,80,7,10,30,'168','no');
COMMIT;
